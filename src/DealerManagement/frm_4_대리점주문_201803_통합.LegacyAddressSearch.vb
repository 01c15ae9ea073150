' Turns typed address text into map coordinates and on-screen results for the order form, and
' supports two address lookups that feed it. The map search builds a search address from the
' dealer combo and the note box, gets two coordinate strings from the record loader, converts them
' and computes distance. It then shows the summary and map panels and fills BuildingName and
' JibunAddress. The address table must be loaded into the address grid before the grid scan runs,
' and the SearchWord field must be set beforehand, because the scan reads both. A separate word
' search copies matching store rows from the second grid into the customer grid and resets the
' search controls.
Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True only when both coordinate strings come back, passed to CalculateDistance, and reset
    ''' to False when the search fails.
    ''' </summary>
    Dim IsMapSearchFound As Boolean
    ''' <summary>
    ''' Filled by the building lookup; a value of "-" is turned into an empty string before use.
    ''' </summary>
    Dim LookupBuildingName As String

    ''' <summary>
    ''' Read by the grid scan, which returns at once when this is empty.
    ''' </summary>
    Dim SearchWord As String


    ''' <summary>
    ''' Tries each comma-separated piece of the global search text as a region prefix, stopping at
    ''' the first that yields coordinates. A prefix looked up from the fourth grid replaces the
    ''' piece whenever that lookup returns text.
    ''' </summary>
    Public Sub 지역설정_지도검색하기20150515_XX()
        Dim isMapSearchSucceed As Boolean
        Dim cnt_of_address_detect, cnt As Integer
        Dim jibun_text, Street_name_3, Street_name_PosDay As String
        Dim sms_temp_PosDay As String = ""
        ' Any runtime error skips to the next statement, so a failed lookup or conversion leaves
        ' values at their defaults instead of ending the search.
        On Error Resume Next
        Street_name_PosDay = ""
        jibun_text = ""
        ' Clearing these first keeps a previous result from surviving a failed search.
        BuildingName = ""
        JibunAddress = ""

        Dim addr_array() As String
        Dim Street_No_Full As String = Trim(AppGlobals.GlobalState.AddressSearchText)

        isMapSearchSucceed = False

        Dim Add_try, Add_try_result, Add_try_extra, LatTmp As String
        Dim type_of_map As Integer
        Dim post_result, post_value As String
        Dim sms_temp_change_Address_jj_Tmp, dtb_Tmp11 As String
        Dim sms_temp_change_Address_jj_Tmp2, sms_temp_change_Address_jj As String
        Dim search_key, jibun_key, store_dong As String
        Dim dong_pos As Integer

        ' Empty search text still gives a one-element array holding "", so the loop runs once.
        addr_array = Street_No_Full.Split(","c)
        cnt_of_address_detect = addr_array.Length

        LatTmp = GetDealerComboBox().Text
        Street_name_PosDay = LatTmp

        ' An empty note box ends the search with no failure message.
        If GetNoteTextBox().Text = "" Then
            Exit Sub
        End If

        cnt = 0
        Street_name_3 = ""

        For cnt = 0 To cnt_of_address_detect - 1

            Street_name_3 = addr_array(cnt)

            ' The dealer-prefixed path runs only when jibun search is on and the dealer combo has
            ' text.
            If AppGlobals.GlobalState.UseJibunSearch And Street_name_PosDay <> "" Then

                '2019-05-15. 지도검색의 적용
                If Mid(GetNoteTextBox().Text.Trim, 1, 1) >= "1" And Mid(GetNoteTextBox().Text.Trim, 1, 1) <= "9" Then
                    ' A lot number starting with 1 to 9 gets the dealer text in front, e.g. dealer
                    ' "X" and note "123-4" give "X 123-4"; a leading "0" falls through to the last
                    ' branch.
                    AppGlobals.GlobalState.SearchAddress = Street_name_PosDay & " " & GetNoteTextBox().Text.Trim
                ElseIf Mid(GetNoteTextBox().Text.Trim, 1, 1) = "산" Then
                    ' Lot numbers starting with 산 also get the dealer text prepended.
                    AppGlobals.GlobalState.SearchAddress = GetDealerComboBox().Text & " " & GetNoteTextBox().Text.Trim
                Else
                    ' Any other note text is used alone, as though it already names its area.
                    AppGlobals.GlobalState.SearchAddress = GetNoteTextBox().Text.Trim
                End If

                '2019-06-25
                sms_temp_change_Address_jj_Tmp = ""
                dtb_Tmp11 = ""

                Call AddressTools.DataEntryHelpers.FindRowValue(GetDataGridView4(), Street_name_PosDay, dtb_Tmp11)
                ' A non-empty result from the grid lookup becomes the prefix in place of the comma
                ' piece.
                If dtb_Tmp11 = "" Then
                Else
                    Street_name_3 = dtb_Tmp11
                End If
                ' One specific database name and dealer label take a fixed prefix. Both branches
                ' strip the same literal followed by a space from the search address.
                If AppGlobals.GlobalState.DatabaseName = "6호선" And Street_name_PosDay = "건대입구역4번출구" Then
                    sms_temp_PosDay = Replace("서울시 광진구 " & AppGlobals.GlobalState.SearchAddress, "6호선 ", "")
                Else
                    sms_temp_PosDay = Street_name_3 & " " & Replace(AppGlobals.GlobalState.SearchAddress, "6호선 ", "")
                End If

            Else

                ' When jibun search is off or the dealer text is empty, the note text alone is the
                ' search address.
                AppGlobals.GlobalState.SearchAddress = GetNoteTextBox().Text.Trim
                sms_temp_change_Address_jj_Tmp2 = ""
                sms_temp_change_Address_jj = ""

                Call AddressTools.DataEntryHelpers.FindRowValue(GetDataGridView4(), Street_name_PosDay, sms_temp_change_Address_jj)
                If sms_temp_change_Address_jj = "" Then
                Else
                    Street_name_3 = sms_temp_change_Address_jj
                End If
                sms_temp_PosDay = Street_name_3 & StringTable.StringTable.GetResourceString(1137192) & Replace(AppGlobals.GlobalState.SearchAddress, StringTable.StringTable.GetResourceString(1137198), "")

            End If

            ' Kept so the address can be restored when no building name is found.
            LastAddressText = AppGlobals.GlobalState.SearchAddress

            '주소검색해보기 2019-05-27
            Add_try = ""
            Add_try_result = ""
            Add_try_extra = ""

            post_value = GetNoteTextBox().Text.Trim
            post_result = ""
            ' Fixed at 0, so only the record loader branch below ever runs.
            type_of_map = 0

            If type_of_map = 0 Then
                App.Configuration.RecordLoader.ParseResponseFields(Add_try, Add_try_result, sms_temp_PosDay, 0)
            Else
            End If

            ' Both returned strings must be non-empty; the first becomes Latitude and the second
            ' Longitude after conversion.
            If Add_try <> "" And Add_try_result <> "" Then
                Latitude = CStr(MAPCoordinate520(Add_try))
                Longitude = CStr(MAPCoordinate520(Add_try_result))
                IsMapSearchFound = True
                CalculateDistance(IsMapSearchFound)
                ' Val reads the leading number of the distance text and CLng rounds it, e.g.
                ' "3.7km" gives 4; text with no leading number gives 0.
                AppGlobals.GlobalState.StoreIndex = CLng(Val(_distanceText))

                ' Swaps the list and footer views for the button and summary panels.
                GetCustomerGrid().Visible = False
                GetFooterPanel().Visible = False
                GetToolbarPanel().Visible = False
                GetButtonPanel().Visible = True
                SummaryPanel().Visible = True
                SummaryPanel().BringToFront()

                If ContentLookup.ContentFetcher.TryLookupByMode(sms_temp_PosDay, ContentLookup.ContentFetcher.LookupMode.Building, LookupBuildingName, jibun_text) Then
                    If LookupBuildingName = "-" Then
                        LookupBuildingName = ""
                    End If

                    StatusLabel().Text = LookupBuildingName
                    If LookupBuildingName = "" Then
                        ' With no building name the address goes back to the saved text; otherwise
                        ' it becomes dealer label, a separator and the building name.
                        AppGlobals.GlobalState.SearchAddress = LastAddressText
                    Else
                        AppGlobals.GlobalState.SearchAddress = Street_name_PosDay & StringTable.StringTable.GetResourceString(1137216) & LookupBuildingName
                    End If
                Else
                    StatusLabel().Text = ""
                End If

                store_dong = Street_name_PosDay.Replace(StringTable.StringTable.GetResourceString(1137222), "")
                search_key = store_dong & GetNoteTextBox().Text.Trim.Replace(StringTable.StringTable.GetResourceString(1137228), "")
                jibun_key = jibun_text.Trim.Replace(StringTable.StringTable.GetResourceString(1137234), "")
                ' When the cleaned jibun contains dong plus lot, the jibun is cut to what follows
                ' the first occurrence of the dong. Mid is 1-based, so index plus length plus 1
                ' starts right after it. With "Seoul Gu Adong 12-3", "Adong" at index 9, it keeps
                ' "12-3" followed by the appended suffix.
                If jibun_key.IndexOf(search_key) >= 0 Then
                    dong_pos = jibun_text.IndexOf(store_dong)
                    If dong_pos >= 0 And jibun_text.Length > store_dong.Length Then
                        jibun_text = Mid(jibun_text & StringTable.StringTable.GetResourceString(1137240), dong_pos + store_dong.Length + 1).Trim
                    End If
                End If

                JibunAddress = jibun_text.Trim.Replace(StringTable.StringTable.GetResourceString(1137274), "")
                BuildingName = LookupBuildingName.Trim.Replace(StringTable.StringTable.GetResourceString(1137280), "")

                ' Positions the map, then draws exception areas, then opens the popup with both
                ' coordinate pairs and the distance.
                wwwmap지도위치정하기(0)
                GetPreviewBrowser2().Visible = True
                해당상점예외지역_전체그리기()
                LayoutHelpers.BrowserScriptHelper.NavigateToPopup(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, Latitude, Longitude, _distanceText, True)

                지도검색결과_요금_표시하기_20170413()
                LayoutHelpers.BrowserScriptHelper.ShowStatusBox(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, Latitude, Longitude, _distanceText, True, ResultCount)

                ' Lets pending clicks run, so a cancel request can set the flag checked next.
                System.Windows.Forms.Application.DoEvents()

                ' A cancel clears the flag, returns to the initial screen and exits without the
                ' success or failure handling.
                If IsCancelRequested Then
                    IsCancelRequested = False
                    초기화면버턴누른효과(0, 1)
                    Exit Sub
                End If
                isMapSearchSucceed = True
                ' The first piece that yields coordinates wins; later pieces are not tried.
                Exit For
            End If

        Next
        ' A ResultCount above 50000 turns a found result into a failure, e.g. 50001 fails and
        ' 50000 passes.
        If ResultCount > 50000 Then
            isMapSearchSucceed = False
        End If

        ' Success locks the note box; failure warns, clears the note and status text, and sets the
        ' note box to the form's own Enabled state.
        If isMapSearchSucceed Then
            GetNoteTextBox().Enabled = False
        Else
            MessageBox.Show("지도에서 해당주소가 검색되지 않습니다.")
            IsMapSearchFound = False
            GetNoteTextBox().Text = ""
            StatusLabel().Text = ""
            GetNoteTextBox().Enabled = Me.Enabled
        End If

    End Sub


    ''' <summary>
    ''' Builds the query from stored fragments with the database name placed between two of them,
    ''' and binds the result to the address grid. If the query fails, the grid's data source is left
    ''' as it was.
    ''' </summary>
    Public Sub 주소직접검색_2019_읽어오기()
        Dim sql_stmt As String = ""

        dbg_주소직접검색2019_2020 = GetAddressGrid()

        sql_stmt = StringTable.StringTable.GetResourceString(1137342)
        sql_stmt += StringTable.StringTable.GetResourceString(1137472)
        sql_stmt = sql_stmt + StringTable.StringTable.GetResourceString(1137542) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(1137592)
        sql_stmt += StringTable.StringTable.GetResourceString(1137638)

        If Not DataAccess2.ServerRegistry.Database.GetDatatable(sql_stmt, AddressAdapter, AddressTable) Then
            Exit Sub
        End If

        GetAddressGrid().DataSource = AddressTable

    End Sub

    ''' <summary>
    ''' Returns at the first grid row whose key cell text occurs in the search word and copies that
    ''' row's dong, jibun, district and coordinates. The flag is only ever set to True, so the
    ''' caller must reset it.
    ''' </summary>
    Public Sub POS_해당주소_문자열_검색_예외처리_20190809(ByRef B_검색결과 As Boolean)
        LookupDong = ""
        LookupJibunAddress = ""

        Dim change_dong_name, Address_word_in_grid_dong_addr, add_addr_ID, addr_one_item As String
        Dim i, Pos_num As Integer

        If SearchWord = "" Then
            Exit Sub
        End If

        change_dong_name = SearchWord

        ' Matching runs against the word with every "동" removed, so a key stored without that
        ' suffix still matches.
        Address_word_in_grid_dong_addr = SearchWord.Replace("동", "")

        add_addr_ID = ""

        If GetAddressGrid().RowCount > 0 Then

            addr_one_item = ""
            For i = 0 To GetAddressGrid().RowCount - 1

                addr_one_item = GetAddressGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1137692)).Value.ToString.Trim

                If Address_word_in_grid_dong_addr.IndexOf(addr_one_item) >= 0 Then
                    Pos_num = 0
                    ' The position is taken in the original word; it is -1 when the key matches
                    ' only after the removal.
                    Pos_num = SearchWord.IndexOf(addr_one_item)
                    add_addr_ID = GetAddressGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1137702)).Value.ToString.Trim

                    ' A key starting past the second character keeps the text from the key onward:
                    ' in "AB XY" the key "XY" sits at index 3, so Mid from 4 gives "XY". Positions
                    ' -1, 0 and 1 keep the whole word.
                    If Pos_num > 1 Then
                        TrimmedSearchAddress = Mid((SearchWord & " "), Pos_num + 1, SearchWord.Length - Pos_num + 1).Trim
                    Else
                        TrimmedSearchAddress = Mid((SearchWord & " "), 1, SearchWord.Length + 2).Trim
                    End If
                    LookupDong = GetAddressGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1137742)).Value.ToString.Trim
                    LookupJibunAddress = GetAddressGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1137752)).Value.ToString.Trim
                    MatchedGu = GetAddressGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1137762)).Value.ToString.Trim
                    LookupLatitude = GetAddressGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1137772)).Value.ToString.Trim
                    LookupLongitude = GetAddressGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1137780)).Value.ToString.Trim

                    B_검색결과 = True
                    Exit For
                End If

            Next
        End If

    End Sub


    ''' <summary>
    ''' Copies rows of the second grid whose third column contains the word into the customer grid,
    ''' keeping up to 21. It sorts them, then resets the search controls and shows the list in place
    ''' of the map.
    ''' </summary>
    Public Sub 단어검색_동선택후_아파트즐겨찾기_DATA배치를_가나다로_변경하기(ByVal S_검색단어 As String)

        SearchMode = 1

        On Error Resume Next
        Dim i, cnt_in_Listvew As Integer
        Dim Read_one_Store_Value As String
        Dim gap_val_store_word As String = ""
        Dim add_addr As String
        cnt_in_Listvew = 0
        i = 0
        ' Clears earlier results; each match then grows the row count by one.
        GetCustomerGrid().RowCount = 0

        ' The loop is bounded by GridRowCount, not by the second grid's own row count.
        For i = 0 To GridRowCount - 1
            With GetDataGridView2()
                Read_one_Store_Value = .Rows(i).Cells(2).Value.ToString

                If Read_one_Store_Value.IndexOf(S_검색단어) >= 0 Then

                    GetCustomerGrid().RowCount = cnt_in_Listvew + 1

                    GetCustomerGrid().Rows(cnt_in_Listvew).Cells(0).Value = .Rows(i).Cells(0).Value.ToString
                    GetCustomerGrid().Rows(cnt_in_Listvew).Cells(5).Value = .Rows(i).Cells(13).Value.ToString
                    GetCustomerGrid().Rows(cnt_in_Listvew).Cells(6).Value = .Rows(i).Cells(2).Value.ToString
                    add_addr = .Rows(i).Cells(1).Value.ToString
                    GetCustomerGrid().Rows(cnt_in_Listvew).Cells(7).Value = add_addr
                    GetCustomerGrid().Rows(cnt_in_Listvew).Cells(8).Value = .Rows(i).Cells(3).Value.ToString
                    GetCustomerGrid().Rows(cnt_in_Listvew).Cells(9).Value = .Rows(i).Cells(4).Value.ToString
                    GetCustomerGrid().Rows(cnt_in_Listvew).Cells(10).Value = .Rows(i).Cells(5).Value.ToString
                    GetCustomerGrid().Rows(cnt_in_Listvew).Cells(11).Value = .Rows(i).Cells(7).Value.ToString
                    ' The last column gets the source text with one fixed literal removed.
                    GetCustomerGrid().Rows(cnt_in_Listvew).Cells(12).Value = Replace(.Rows(i).Cells(6).Value.ToString.Trim, "강원명동11층", "")

                    ' Rows grow to 35 pixels only on screens above 100 DPI.
                    If AppGlobals.GlobalState.ScreenDpi > 100 Then
                        GetCustomerGrid().Rows(cnt_in_Listvew).Height = 35
                    End If
                    cnt_in_Listvew = cnt_in_Listvew + 1

                End If
                ' The check follows the increment, so the 21st match ends the loop.
                If cnt_in_Listvew > 20 Then
                    Exit For
                End If

            End With
        Next

        GetCustomerGrid().Columns(1).Width = 300
        GetCustomerGrid().Columns(5).Visible = True
        GetCustomerGrid().Columns(12).Width = 100

        ' The sort column holds the text that was searched, so results appear in ascending order
        ' of it.
        GetCustomerGrid().Sort(GetCustomerGrid().Columns(6), System.ComponentModel.ListSortDirection.Ascending)

        GetHeaderPanel().Visible = False
        AppGlobals.GlobalState.IsHeaderVisible = False
        _searchMode = 0
        RemarkTextBox().Text = ""

        PhoneInput().Text = ""

        If GetContentPanel().Visible = True Then
            GetContentPanel().Visible = False

        End If

        GetNoteTextBox().Enabled = True
        IsSearchMode = False
        SummaryPanel().Visible = False

        IsSearchMode = False

        GetCustomerGrid().Visible = True

        GetCustomerGrid().Columns(1).Width = 300
        GetCustomerGrid().Columns(5).Visible = True
        GetCustomerGrid().Columns(12).Width = 100

        GetCustomerGrid().Columns(7).Visible = False

        GetCustomerGrid().Columns(8).Visible = False

        ' With the order panel open the grid moves down, e.g. a 700-pixel tab control gives a
        ' 508-pixel grid.
        If OrderPanel().Visible = True Then

            GetCustomerGrid().Top = 163
            GetCustomerGrid().Height = GetMainTabControl().Height - 192

            GetCustomerGrid().Visible = True

            GetCustomerGrid().Columns(1).Width = 300
            GetCustomerGrid().Columns(5).Visible = True
            GetCustomerGrid().Columns(12).Width = 100

            GetCustomerGrid().Columns(7).Visible = False

            GetCustomerGrid().Columns(8).Visible = False

        End If

        ' Hiding the browser leaves the customer list as the visible result.
        GetPreviewBrowser2().Visible = False

    End Sub

End Class
End Namespace
