' Filters a source grid of stores into the customer grid by the first character of each row's
' region and lists matching dealer combo entries above them as favorites. It also runs a typed
' address search whose result text is parsed into coordinates and addresses and then shown on a
' map. A Hangul query is handed to a place-name search; other queries go to
' ContentFetcher.FindAddress, and a result containing "LatesetTM" is passed to
' 해당주소를_찾은경우_20240803. RegionPrefix is set by the search and read back by that handler, which also
' fills Latitude, Longitude, _roadAddress and JibunAddress for the distance and map calls.
Imports AppGlobals
Imports App.Configuration
Imports ContentLookup
Imports LayoutHelpers

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits Form

    ''' <summary>
    ''' Copies matching rows from GetDataGridView2 into a cleared GetCustomerGrid, sorts them by 상호,
    ''' inserts matching combo entries at the top, then resets the panels so the grid shows as a
    ''' list.
    ''' </summary>
    Public Sub 동선택후_아파트즐겨찾기_DATA배치를_가나다로_변경하기(i_가나다_코드 As Integer)
        Dim Ii As Integer

        SearchMode = 1
        ' With this in effect, a failing statement (an empty cell, an index past the arrays) is
        ' skipped and the next line runs, so a bad row can leave a partly filled grid row instead
        ' of stopping the method. A row whose region is empty or cannot be read is left out.
        On Error Resume Next

        초기화시_도착지_금액_목적지_변수정리()

        Dim 해당_지역1 As String = ""

        ''*********************************************************************************
        ''<해당시도 가지고 가나다별로 해당지역 검색하기>
        ''*********************************************************************************
        Dim i_상점수 As Integer = 0
        Dim i_전체상점수 As Integer = 0

        _favoriteAddressId = i_가나다_코드
        ' Clearing first matters because rows are then added one at a time by setting RowCount to
        ' i_상점수 + 1 just before each row's cells are written.
        GetCustomerGrid().RowCount = 0

        ' The loop bound is GridRowCount, not the source grid's own row count.
        For Ii = 0 To GridRowCount - 1
            해당_지역1 = ""
            해당_지역1 = GetDataGridView2().Rows(Ii).Cells("지역").Value.ToString
            If 해당_지역1 = "" Then Continue For
            If i_가나다_코드 = 16 Then
                '16번 숫자로 나오기 시작

                If (해당_지역1.Substring(0, 1) < "가" Or
                    해당_지역1.Substring(0, 1) > "힣") Then
                    ' Growing RowCount by one creates the empty row at index i_상점수 that the
                    ' following assignments fill.
                    GetCustomerGrid().RowCount = i_상점수 + 1

                    GetCustomerGrid().Rows(i_상점수).Cells("배차콜번호").Value = GetDataGridView2().Rows(Ii).Cells("배차콜번호").Value.ToString
                    GetCustomerGrid().Rows(i_상점수).Cells("상호").Value = GetDataGridView2().Rows(Ii).Cells("상호").Value.ToString
                    GetCustomerGrid().Rows(i_상점수).Cells("지역").Value = GetDataGridView2().Rows(Ii).Cells("지역").Value.ToString
                    GetCustomerGrid().Rows(i_상점수).Cells("주소").Value = GetDataGridView2().Rows(Ii).Cells("주소").Value.ToString
                    GetCustomerGrid().Rows(i_상점수).Cells("전화").Value = GetDataGridView2().Rows(Ii).Cells("전화").Value.ToString
                    GetCustomerGrid().Rows(i_상점수).Cells("법인콜사용").Value = GetDataGridView2().Rows(Ii).Cells("법인콜사용").Value.ToString
                    GetCustomerGrid().Rows(i_상점수).Cells("적요").Value = GetDataGridView2().Rows(Ii).Cells("적요").Value.ToString
                    GetCustomerGrid().Rows(i_상점수).Cells("횟수").Value = GetDataGridView2().Rows(Ii).Cells("횟수").Value.ToString
                    GetCustomerGrid().Rows(i_상점수).Cells("주소").Value = GetDataGridView2().Rows(Ii).Cells("주소").Value.ToString
                    GetCustomerGrid().Rows(i_상점수).Cells("상점아이디").Value = GetDataGridView2().Rows(Ii).Cells("상점아이디").Value.ToString
                    GetCustomerGrid().Rows(i_상점수).Cells("상세주소").Value = GetDataGridView2().Rows(Ii).Cells("상세주소").Value.ToString
                    ' This last write to 주소 replaces the two earlier ones, so the grid keeps the
                    ' address with every "서울" removed.
                    GetCustomerGrid().Rows(i_상점수).Cells("주소").Value = Replace(GetDataGridView2().Rows(Ii).Cells("주소").Value.ToString, "서울", "")
                    ''해당지역 상점수 1을 올린다
                    i_상점수 += 1
                End If

            ElseIf (해당_지역1.Substring(0, 1) >= InitialConsonants(i_가나다_코드) And
                     해당_지역1.Substring(0, 1) < InitialConsonants(i_가나다_코드 + 1) Or
                     해당_지역1.Substring(0, 1) = _koreanGroupLabels(i_가나다_코드 + 1)) Then
                ' And binds tighter than Or, so a row matches when its first character is at least
                ' InitialConsonants(code) and below InitialConsonants(code + 1), or when it equals
                ' _koreanGroupLabels(code + 1).
                GetCustomerGrid().RowCount = i_상점수 + 1

                GetCustomerGrid().Rows(i_상점수).Cells("배차콜번호").Value = GetDataGridView2().Rows(Ii).Cells("배차콜번호").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("상호").Value = GetDataGridView2().Rows(Ii).Cells("상호").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("지역").Value = GetDataGridView2().Rows(Ii).Cells("지역").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("주소").Value = GetDataGridView2().Rows(Ii).Cells("주소").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("전화").Value = GetDataGridView2().Rows(Ii).Cells("전화").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("법인콜사용").Value = GetDataGridView2().Rows(Ii).Cells("법인콜사용").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("적요").Value = GetDataGridView2().Rows(Ii).Cells("적요").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("횟수").Value = GetDataGridView2().Rows(Ii).Cells("횟수").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("주소").Value = GetDataGridView2().Rows(Ii).Cells("주소").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("상점아이디").Value = GetDataGridView2().Rows(Ii).Cells("상점아이디").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("상세주소").Value = GetDataGridView2().Rows(Ii).Cells("상세주소").Value.ToString
                GetCustomerGrid().Rows(i_상점수).Cells("주소").Value = Replace(GetDataGridView2().Rows(Ii).Cells("주소").Value.ToString, "서울", "")
                '해당지역 상점수 1을 올린다
                i_상점수 += 1

            End If

            '해당 조건의 상점이 20개가 넘어가면 탈출한다.
            If i_상점수 > 20 Then Exit For
        Next

        ' Sorting happens after the cap of 21 copied rows is hit, so the rows kept are the first
        ' matches in source order, not the first alphabetically.
        GetCustomerGrid().Sort(GetCustomerGrid().Columns("상호"), System.ComponentModel.ListSortDirection.Ascending)

        Dim II2 As Integer = 0
        i_전체상점수 = 0
        If GetDealerComboBox().Items.Count > 0 Then

            ' Items are walked from last to first and each match is inserted at row 0, so matches
            ' keep their combo order. For example, if matching items A then B exist, B is inserted
            ' first and A then lands above it.
            For II2 = GetDealerComboBox().Items.Count - 1 To 0 Step -1
                If GetDealerComboBox().Items(II2).ToString <> "전체" Then
                    If GetDealerComboBox().Items(II2).ToString.Substring(0, 1) >= InitialConsonants(i_가나다_코드) And
                                  GetDealerComboBox().Items(II2).ToString.Substring(0, 1) < InitialConsonants(i_가나다_코드 + 1) Or
                                  GetDealerComboBox().Items(II2).ToString.Substring(0, 1) = _koreanGroupLabels(i_가나다_코드) Then
                        '첫번째줄에 즐겨찾기 점포가 등록된다

                        GetCustomerGrid().Rows.Insert(0, 1)
                        ' The " ▶" marker is stripped for display; 배차콜번호 holds "즐겨찾기" to tag the
                        ' row, and that column is hidden further down.
                        GetCustomerGrid().Rows(0).Cells("상호").Value = Replace(GetDealerComboBox().Items(II2).ToString.Trim, " ▶", "")
                        GetCustomerGrid().Rows(0).Cells("지역").Value = ""
                        GetCustomerGrid().Rows(0).Cells("전화").Value = ""
                        GetCustomerGrid().Rows(0).Cells("법인콜사용").Value = ""
                        GetCustomerGrid().Rows(0).Cells("적요").Value = ""
                        GetCustomerGrid().Rows(0).Cells("배차콜번호").Value = "즐겨찾기"

                        ' Rows get the taller height only when DisplayScale is above 100.
                        If GlobalState.DisplayScale > 100 Then
                            GetCustomerGrid().Rows(0).Height = 35
                        End If
                        GetCustomerGrid().Rows(0).Cells("상호").Style.BackColor = Color.FromArgb(255, 255, 192)
                        GetCustomerGrid().Rows(0).Cells("지역").Style.BackColor = Color.FromArgb(255, 255, 192)
                    End If
                End If
                ' Counting from the end, the loop stops once Count - 1 - II2 reaches 21, so at
                ' most 22 items are examined, whether or not they matched.
                If GetDealerComboBox().Items.Count - 1 - II2 > 20 Then Exit For
            Next
        End If

        GetCustomerGrid().ClearSelection()

        GetHeaderPanel().Visible = False

        GlobalState.DestinationSearchActive = False

        _searchMode = 0
        RemarkTextBox().Text = ""
        PhoneInput().Text = ""

        GetButtonPanel().Visible = False

        If GetContentPanel().Visible = True Then
            GetContentPanel().Visible = False
        End If

        GetNoteTextBox().Enabled = True
        IsSearchMode = False

        SummaryPanel().Visible = False

        IsSearchMode = False

        GetToolbarPanel().Visible = False

        ' The grid's height is tied to the tab control's height, keeping 192 pixels clear.
        GetCustomerGrid().Top = 163
        GetCustomerGrid().Height = GetMainTabControl().Height - 192
        GetCustomerGrid().Visible = True

        GetCustomerGrid().Columns("상호").Width = 300
        GetCustomerGrid().Columns("지역").Visible = True
        GetCustomerGrid().Columns("적요").Width = 100

        GetCustomerGrid().Columns("배차콜번호").Visible = False
        GetCustomerGrid().Columns("법인콜사용").Visible = False

        GetButtonPanel().Visible = True

        GetPreviewBrowser2().Visible = False
    End Sub

    ''' <summary>
    ''' Runs a typed address search and returns after one of three outcomes: a place-name search, a
    ''' found address, or a fallback name search.
    ''' </summary>
    Public Sub 지번_위치_직접검색()

        GlobalState.DirectRegistration = True

        ResultCount = 0
        Dim encText As String

        Dim strSearch주소 As String

        Dim B_VALUECHECK As Boolean

        '*************************************************
        '위치 검색을 지명검색으로 위치찾기 수정
        '*************************************************
        If Mid(GetNoteTextBox().Text.Trim, 1, 1) >= "가" And
                           Mid(GetNoteTextBox().Text.Trim, 1, 1) <= "힣" Then

            지역설정_지도검색하기_20220601()
            Exit Sub
        End If

        ' RegionPrefix is kept in a field because 해당주소를_찾은경우_20240803 reads it to restore the
        ' combo text; "전체" becomes an empty prefix.
        RegionPrefix = GetDealerComboBox().Text.Trim

        If RegionPrefix = "전체" Then
            RegionPrefix = ""
        Else
            RegionPrefix = GetDealerComboBox().Text
        End If

        ' For example, combo "A" and note " 12-3 " give "A 12-3"; with "전체" the result is " 12-3",
        ' which is trimmed to "12-3".
        encText = RegionPrefix + " " +
                                     GetNoteTextBox().Text.Trim

        encText = encText.Trim

        ' Under this database name, a non-empty query without "서울" gets "서울 " in front, so "12-3"
        ' becomes "서울 12-3".
        If GlobalState.DatabaseName = "중복_지역" Then
            If encText.Trim <> "" Then
                If encText.IndexOf("서울") >= 0 Then

                Else
                    encText = "서울 " + encText
                End If
            End If
        End If

        strSearch주소 = ContentFetcher.FindAddress(encText, "", "", "", "", "", "")
        ' A result counts as found only when it contains "LatesetTM"; B_VALUECHECK is set by the
        ' handler but not read here.
        If strSearch주소.IndexOf("LatesetTM") >= 0 Then
            B_VALUECHECK = False
            해당주소를_찾은경우_20240803(strSearch주소, B_VALUECHECK)
            Exit Sub
        End If
        ''주소지 찾기

        If GlobalState.AddressSearchMethod = "정규화_지역X" Then
            ' This is a second attempt with the "서울 " prefix for this search method. If it also
            ' lacks the marker, control falls through to 지도_명칭_검색하기_202408 with the last query.
            If encText.Trim <> "" Then
                If encText.IndexOf("서울") >= 0 Then
                Else
                    encText = "서울 " + encText
                End If

                strSearch주소 = ContentFetcher.FindAddress(encText, "", "", "", "", "", "")
                If strSearch주소.IndexOf("LatesetTM") >= 0 Then
                    B_VALUECHECK = False
                    해당주소를_찾은경우_20240803(strSearch주소, B_VALUECHECK)
                    Exit Sub
                End If
            End If
        End If
        지도_명칭_검색하기_202408(encText)

    End Sub

    ''' <summary>
    ''' Pulls labelled values out of the result text, normalises the dong and address fields, then
    ''' computes the distance and drives the map browser and the panels.
    ''' </summary>
    Public Sub 해당주소를_찾은경우_20240803(S_주소검색_결과값 As String, ByRef B_검색결과 As Boolean)
        Dim s_x2_code As String
        Dim s_y2_code As String
        Dim s_세부지역 As String
        Dim S_동이름 As String
        Dim s_읍면 As String

        '<변수 설정>
        '메소드 API로 전달받은 값중 해당 문자열을 가져온다.
        s_x2_code = RecordLoader.ExtractValue(S_주소검색_결과값, "LatesetTM:", "")
        ' The y value is read under the label "LatestTM:", which is spelled differently from the x
        ' label "LatesetTM:".
        s_y2_code = RecordLoader.ExtractValue(S_주소검색_결과값, "LatestTM:", "")
        s_세부지역 = RecordLoader.ExtractValue(S_주소검색_결과값, "SiDetail:", "")

        _roadAddress = RecordLoader.ExtractValue(S_주소검색_결과값, "Detail:", "")
        JibunAddress = RecordLoader.ExtractValue(S_주소검색_결과값, "GijunAddress:", "")

        S_동이름 = RecordLoader.ExtractValue(S_주소검색_결과값, "Dong:", "")
        s_읍면 = RecordLoader.ExtractValue(S_주소검색_결과값, "Eubmyeon:", "")

        ''등록된 동이름이 아닌 읍면동을 사용(예외케이스대응)
        If s_읍면 <> "" Then S_동이름 = s_읍면

        등록된동이름_찾기(S_동이름)

        ' Both coordinates pass through MAPCoordinate520 and are stored as strings for the browser
        ' calls below.
        Latitude = CStr(MAPCoordinate520(s_x2_code))
        Longitude = CStr(MAPCoordinate520(s_y2_code))

        ' Replace removes every occurrence of the dong name and of the detail region. For example,
        ' with dong "X" and address "X 12-3", the result is "12-3" after trimming.
        If JibunAddress <> "" Then
            If S_동이름 <> "" Then JibunAddress = JibunAddress.Replace(S_동이름, "").Trim
            If s_세부지역 <> "" Then JibunAddress = JibunAddress.Replace(s_세부지역, "").Trim
        End If

        If _roadAddress <> "" Then
            If S_동이름 <> "" Then
                _roadAddress = _roadAddress.Replace(S_동이름, "").Trim
            End If
            If s_세부지역 <> "" Then
                _roadAddress = _roadAddress.Replace(s_세부지역, "").Trim
            End If
        End If
        _distanceFlag = True

        '*******************************************************************************

        If RegionPrefix <> "" Then
            ' Both branches overwrite the combo text, including any marked item text that
            ' 등록된동이름_찾기 set above.
            GetDealerComboBox().Text = RegionPrefix
        Else
            GetDealerComboBox().Text = S_동이름
        End If

        CalculateDistance(_distanceFlag)
        ' Val reads the leading number of _distanceText, and CLng rounds half to even. For
        ' example, "12.5km" gives 12.5 and then 12, while "13.5" gives 14.
        GlobalState.VisitCount = CLng(Val(_distanceText))

        GetCustomerGrid().Visible = False
        GetFooterPanel().Visible = False
        GetToolbarPanel().Visible = False

        GetButtonPanel().Visible = True

        SummaryPanel().Visible = True
        SummaryPanel().BringToFront()
        StatusLabel().Text = _roadAddress

        RemarkTextBox().Text = s_세부지역

        wwwmap지도위치정하기(0)

        GetPreviewBrowser2().Visible = True

        해당상점예외지역_전체그리기()
        해당상점예외지역_전체그리기()

        ' The map popup gets both coordinate pairs and the distance text; the fee display and the
        ' status box with ResultCount follow in that order.
        BrowserScriptHelper.NavigateToPopup(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, Latitude, Longitude, _distanceText, True)

        지도검색결과_요금_표시하기_20170413()
        ''요금표시
        BrowserScriptHelper.ShowStatusBox(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, Latitude, Longitude, _distanceText, True, ResultCount)

        ' The note box now shows the stripped jibun address rather than what the user typed.
        GetNoteTextBox().Text = JibunAddress

        B_검색결과 = True
        ' DoEvents lets pending UI messages run before control returns to the caller.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Compares each combo item, with " ▶" removed and trimmed, to the trimmed dong name and
    ''' selects the first match by its full original text. With no match the combo text is left
    ''' unchanged, and an empty dong name matches an item that is empty after stripping.
    ''' </summary>
    Public Sub 등록된동이름_찾기(S_동이름 As String)
        Dim I As Integer
        Dim S_등록된동이름 As String
        For I = 0 To GetDealerComboBox().Items.Count - 1

            S_등록된동이름 = CStr(GetDealerComboBox().Items(I))
            S_등록된동이름 = S_등록된동이름.Replace(" ▶", "").Trim
            If S_등록된동이름.Trim = S_동이름.Trim Then
                GetDealerComboBox().Text = CStr(GetDealerComboBox().Items(I))
                Exit For
            End If
        Next
    End Sub

End Class
End Namespace
