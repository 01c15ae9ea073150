' Fills the form's apartment and location grids from already-loaded source grids, filtered by an
' initial-letter code, and loads the agency's delivery areas into the area combo box.
' 가나다_주소즐겨찾기_읽어오기 copies source-grid rows whose name starts in the chosen letter bucket into the
' apartment grid and computes each price from commission settings. It then puts matching
' area-combo entries at the top as highlighted rows. In one list mode it hands the work to
' 동선택후지명을_검색된_해당동의_지명에넣기_2016, which filters location-grid rows by a name prefix and either a
' category or the same letter bucket. 동설정불러오기_설정화면초기화_대리점구역_우선요금제 fills the area combo that the
' favorites method reads, so it has to run first for area rows to appear.
Imports StringTable.StringTable

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by the area query, then bound to DataGridDetail, whose rows feed the area combo box.
    ''' </summary>
    Private _driverTable As DataTable
    ''' <summary>
    ''' Passed to GetDatatable together with _driverTable when the area query runs.
    ''' </summary>
    Private _dataAdapter2 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Uses the same index as InitialRangeStarts. In the area-combo check, an item whose first
    ''' character equals this entry also counts as a match. Nothing in these methods fills it.
    ''' </summary>
    Private InitialConsonants() As String
    ''' <summary>
    ''' Number of leading source-grid rows that the favorites loop reads. When it is zero, the
    ''' favorites method calls the placement routine instead.
    ''' </summary>
    Private _apartmentFavoriteCount As Integer '여기의 동의 수(아파트즐겨찾기)

    ''' <summary>
    ''' Name prefix passed with SearchedDongLength to the location filter when the favorites method
    ''' delegates.
    ''' </summary>
    Private SearchedDongName As String

    ''' <summary>
    ''' Shows favorites whose first character falls in the bucket for i_가나다_코드. Code 16 instead
    ''' picks names outside a fixed character range.
    ''' </summary>
    Public Sub 가나다_주소즐겨찾기_읽어오기(ByVal i_가나다_코드 As Integer)
        ' A statement that fails is skipped, and the loop goes on. Variables keep whatever value
        ' they held from the previous row.
        On Error Resume Next
        ' While the form is loading, the method only marks _isOffline and returns, leaving the
        ' grids as they are.
        If _isLoading Then
            _isOffline = True
            Exit Sub
        End If

        If _apartmentFavoriteCount = 0 Then
            동선택후_아파트즐겨찾기_DATA배치를_가나다로_변경하기(i_가나다_코드)
            Exit Sub
        End If
        Dim isRow As Integer = 0
        Dim irow As Integer = 0

        Dim 랩명 As String = ""
        Dim 요금제 As String = ""
        Dim 가격 As Long = 0
        Dim 주소 As Long = 0
        Dim 아파트명 As String = ""
        '=================================================================================
        '화면에 뿌릴 때 가나다 순서에 맞는 아파트 이름을 찾아 뿌려준다.
        '=================================================================================
        If AppGlobals.GlobalState.UserType = 1 Then
            CallType = 0
        Else
            CallType = 1
        End If

        ' In list mode 1, unless the area combo shows the resource value, the location grid is
        ' filtered instead of the apartment grid.
        If ListSelectionIndex = 1 And GetAreaComboBox().Text.Trim <> StringTable.StringTable.GetResourceString(1264088) Then

            동선택후지명을_검색된_해당동의_지명에넣기_2016(SearchedDongName, SearchedDongLength, i_가나다_코드)
            Exit Sub
        End If
        ' Simple view leaves visibility alone. Otherwise the dong grid is swapped for the
        ' apartment grid, and the filter panel is hidden unless an address search is pending.
        If AppGlobals.GlobalState.UseSimpleView = True Then
        Else
            GetDongGrid().Visible = False
            GetApartmentGrid().Visible = True
            If IsAddressSearchPending = True Then
            Else
                GetFilterPanel().Visible = False
            End If
        End If

        ' Column 0 takes the panel width left after the price column. A 400-pixel panel gives
        ' 400-95=305 with column 1 at 90 when scaled, or 400-85=315 with 80 otherwise.
        If AppGlobals.GlobalState.DisplayScalePercent > 100 Then
            GetApartmentGrid().Columns(0).Width = GetStorePanel().Width - 80 - 5 - 10
            GetApartmentGrid().Columns(1).Width = 90
        Else
            GetApartmentGrid().Columns(0).Width = GetStorePanel().Width - 80 - 5
            GetApartmentGrid().Columns(1).Width = 80
        End If
        ' Records the active bucket so other code can tell which letter is showing.
        SelectedInitialCode = i_가나다_코드

        isRow = 0
        irow = 0

        ' Rows are appended, and irow indexes the next one written, so rows that fail the filter
        ' leave no gaps.
        For i = 0 To _apartmentFavoriteCount - 1
            아파트명 = GetSourceGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264100)).Value.ToString
            주소 = CLng(GetSourceGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264108)).Value)

            ' In this mode the settlement product is applied as a percentage of a source cell.
            ' Base 3000, cell 10, round 1 and limit 1000 give 3000+Int(10*1000/100)=3100. The
            ' other branch adds the product directly: 3000+1000=4000.
            If AppSession.CommissionState.BonusRateCount = 2 Then '=> 2017.01.06 그동안 잘됐는데... 할인금액 설정줄때 단위가 바뀌었음 1000:1천원, 10000:1만원
                가격 = GetSourceGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264116)).Value + Int(GetSourceGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264124)).Value * (AppSession.CommissionState.SettlementRound * AppSession.CommissionState.SettlementLimit) / 100)

            Else
                가격 = GetSourceGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264132)).Value + (AppSession.CommissionState.SettlementRound * AppSession.CommissionState.SettlementLimit)
            End If

            랩명 = GetSourceGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264140)).Value.ToString.Trim
            요금제 = GetSourceGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264160)).Value.ToString.Trim
            ' Code 16 keeps names whose first character lies above or below the two resource
            ' bounds. Every other code keeps the half-open range from InitialRangeStarts(code) up
            ' to InitialRangeStarts(code+1), so the array needs an entry at code+1.
            If i_가나다_코드 = 16 Then
                If 아파트명.Substring(0, 1) > StringTable.StringTable.GetResourceString(1264180) Or 아파트명.Substring(0, 1) < StringTable.StringTable.GetResourceString(1264186) Then

                    GetApartmentGrid().Rows.Add()
                    GetApartmentGrid().Rows(irow).Cells(0).Value = 아파트명
                    GetApartmentGrid().Rows(irow).Cells(1).Value = 가격
                    GetApartmentGrid().Rows(irow).Cells(2).Value = 주소
                    GetApartmentGrid().Rows(irow).Cells(3).Value = 랩명
                    GetApartmentGrid().Rows(irow).Cells(4).Value = 요금제

                    ' The price shows in red only when the round is 1 and the limit is positive.
                    ' It is black otherwise.
                    If AppSession.CommissionState.SettlementRound = 1 And AppSession.CommissionState.SettlementLimit > 0 Then
                        GetApartmentGrid().Rows(irow).Cells(1).Style.ForeColor = Color.Red
                    Else
                        GetApartmentGrid().Rows(irow).Cells(1).Style.ForeColor = Color.Black
                    End If
                    ' Rows are made taller only when display scaling is above 100 percent.
                    If AppGlobals.GlobalState.DisplayScalePercent > 100 Then
                        GetApartmentGrid().Rows(irow).Height = 35
                    End If

                    irow = irow + 1
                End If
            Else
                If 아파트명.Substring(0, 1) >= InitialRangeStarts(i_가나다_코드) And 아파트명.Substring(0, 1) < InitialRangeStarts(i_가나다_코드 + 1) Then
                    GetApartmentGrid().Rows.Add()
                    GetApartmentGrid().Rows(irow).Cells(0).Value = 아파트명
                    GetApartmentGrid().Rows(irow).Cells(1).Value = 가격
                    GetApartmentGrid().Rows(irow).Cells(2).Value = 주소
                    GetApartmentGrid().Rows(irow).Cells(3).Value = 랩명
                    GetApartmentGrid().Rows(irow).Cells(4).Value = 요금제

                    If AppSession.CommissionState.SettlementRound = 1 And AppSession.CommissionState.SettlementLimit > 0 Then
                        GetApartmentGrid().Rows(irow).Cells(1).Style.ForeColor = Color.Red
                    Else
                        GetApartmentGrid().Rows(irow).Cells(1).Style.ForeColor = Color.Black
                    End If
                    If AppGlobals.GlobalState.DisplayScalePercent > 100 Then
                        GetApartmentGrid().Rows(irow).Height = 35
                    End If
                    irow = irow + 1
                End If
            End If
            ' Column alignment and number format are reapplied on every pass. They set defaults
            ' for the whole column, not for a single row.
            GetApartmentGrid().Columns(StringTable.StringTable.GetResourceString(1264192)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GetApartmentGrid().Columns(StringTable.StringTable.GetResourceString(1264200)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(1264208)
        Next
        Dim j As Integer = 0

        ' Combo items are walked from last to first and each match is inserted at index 0. For
        ' matches A then B, B is inserted first and A lands above it, so combo order is kept at
        ' the top.
        If GetAreaComboBox().Items.Count > 0 Then
            For i = GetAreaComboBox().Items.Count - 1 To 0 Step -1
                ' The item equal to this resource string is never shown as an area row.
                If GetAreaComboBox().Items(i).ToString <> StringTable.StringTable.GetResourceString(1264240) Then
                    ' And binds tighter than Or, so an item matches when it is in the range or
                    ' when its first character equals InitialConsonants(code). For code 16 this
                    ' uses InitialRangeStarts(16) and (17), not the outside-range rule from the
                    ' favorites loop.
                    If GetAreaComboBox().Items(i).ToString.Substring(0, 1) >= InitialRangeStarts(i_가나다_코드) And GetAreaComboBox().Items(i).ToString.Substring(0, 1) < InitialRangeStarts(i_가나다_코드 + 1) Or _
                        GetAreaComboBox().Items(i).ToString.Substring(0, 1) = InitialConsonants(i_가나다_코드) Then '=>작성일 : 2013.07.22(월)
                        ' Inserts one blank row at the top, pushing the favorites already added
                        ' down by one.
                        GetApartmentGrid().Rows.Insert(0, 1)
                        GetApartmentGrid().Rows(0).Cells(0).Value = Replace(GetAreaComboBox().Items(i).ToString.Trim, StringTable.StringTable.GetResourceString(1264252), "")
                        GetApartmentGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(1264258)).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        GetApartmentGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(1264266)).Value = StringTable.StringTable.GetResourceString(1264274)
                        If AppGlobals.GlobalState.DisplayScalePercent > 100 Then
                            GetApartmentGrid().Rows(0).Height = 35
                        Else
                        End If
                        ' A pale yellow background on the first two cells sets area rows apart
                        ' from favorite rows.
                        GetApartmentGrid().Rows(0).Cells(0).Style.BackColor = Color.FromArgb(255, 255, 192)
                        GetApartmentGrid().Rows(0).Cells(1).Style.BackColor = Color.FromArgb(255, 255, 192)
                    End If
                End If
            Next
        End If
        ' Leaves no row selected and clears both text boxes, so no earlier choice carries over to
        ' the new list.
        GetApartmentGrid().ClearSelection()
        GetNameTextBox().Text = ""
        GetDetailTextBox().Text = ""
    End Sub

    ''' <summary>
    ''' Loads the agency and branch delivery areas into the area combo and the global short-name
    ''' string, then shows the delivery-area controls.
    ''' </summary>
    Public Sub 동설정불러오기_설정화면초기화_대리점구역_우선요금제()
        On Error Resume Next

        Dim s성남구청_분당구 As String = StringTable.StringTable.GetResourceString(1264286)
        Dim s지역명_약칭 As String = ""
        Dim s지역명 As String = ""
        Dim i3 As Integer

        ' The agency and branch codes are joined into the query text between resource fragments.
        s성남구청_분당구 = s성남구청_분당구 & StringTable.StringTable.GetResourceString(1264346) & AppGlobals.GlobalState.AgencyCode & StringTable.StringTable.GetResourceString(1264380) & AppGlobals.GlobalState.BranchCode & StringTable.StringTable.GetResourceString(1264410)
        s성남구청_분당구 = s성남구청_분당구 & StringTable.StringTable.GetResourceString(1264418)


        ' On failure a message is shown and the combo keeps its old items.
        If DataAccess2.ServerRegistry.Database.GetDatatable(s성남구청_분당구, _dataAdapter2, _driverTable) = False Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1264448))
            Exit Sub
        End If
        DataGridDetail().DataSource = _driverTable

        ' An empty result returns before IsAreaLoaded is set and before the combo is cleared.
        If DataGridDetail().RowCount <= 0 Then
            Exit Sub
        End If

        AppGlobals.GlobalState.IsAreaLoaded = True

        s지역명_약칭 = ""
        s지역명 = StringTable.StringTable.GetResourceString(1264476)
        ' The combo is rebuilt from column 4 of each result row, trimmed.
        GetAreaComboBox().Items.Clear()
        For i3 = 0 To DataGridDetail().RowCount - 1
            GetAreaComboBox().Items.Add(DataGridDetail().Rows(i3).Cells(4).Value.ToString.Trim)
            ' The separator goes before every item except the first. Rows X and Y give the short
            ' string X, separator, Y.
            If i3 <> 0 Then
                s지역명_약칭 = s지역명_약칭 & StringTable.StringTable.GetResourceString(1264492)
                s지역명 = s지역명 & StringTable.StringTable.GetResourceString(1264498)
            End If
            s지역명_약칭 = s지역명_약칭 & DataGridDetail().Rows(i3).Cells(4).Value.ToString.Trim
            s지역명 = s지역명 & DataGridDetail().Rows(i3).Cells(4).Value.ToString.Trim & StringTable.StringTable.GetResourceString(1264520)
        Next
        ' Publishes the joined short names and marks the areas as loaded for other code.
        AppGlobals.GlobalState.AreaShortNames = s지역명_약칭
        AppGlobals.GlobalState.IsAreaLoaded = True


        ' The combo is shown before 배달가능지역넣기2015 runs, and the group box is shown after it.
        GetAreaComboBox().Visible = True '콤보박스
        배달가능지역넣기2015()

        GetDeliveryAreaGroup().Visible = True
    End Sub

    ''' <summary>
    ''' Rebuilds LocationGrid2 from location-grid rows whose name starts with s_검색동명 over i_검색길이
    ''' characters. It then narrows by the checked category radio, or in list mode 1 by the
    ''' initial-letter code.
    ''' </summary>
    Public Sub 동선택후지명을_검색된_해당동의_지명에넣기_2016(ByVal s_검색동명 As String, ByVal i_검색길이 As Integer, ByVal I_동선택후_지명_초성조건 As Integer)
        Dim i As Integer = 0
        Dim i_row_2 As Integer = 0
        ' Clears the target so no rows from an earlier filter remain.
        GetLocationGrid2().Rows.Clear()
        GetLocationGrid2().RowCount = 0

        Dim s랩명 As String = ""
        Dim s_비교동명 As String
        Dim s_아파트명 As String

        ' Each checked radio overwrites s랩명, so if several are checked the last one in this order
        ' wins. Without an apartment category, the value stays empty and no category filter
        ' applies.
        If HasApartmentCategory Then
            If GetDayRadio().Checked Then s랩명 = ""
            If GetQuarterRadio().Checked Then s랩명 = StringTable.StringTable.GetResourceString(1264528)
            If GetDealerRadio().Checked Then s랩명 = StringTable.StringTable.GetResourceString(1264538)
            If GetMonthRadio().Checked Then s랩명 = StringTable.StringTable.GetResourceString(1264546)
            If GetOrderRadio().Checked Then s랩명 = StringTable.StringTable.GetResourceString(1264554)
            If GetWeekRadio().Checked Then s랩명 = StringTable.StringTable.GetResourceString(1264566)
            If GetStoreRadio().Checked Then s랩명 = StringTable.StringTable.GetResourceString(1264582)
            If GetYearRadio().Checked Then s랩명 = StringTable.StringTable.GetResourceString(1264590)
        Else
            s랩명 = ""
        End If

        ' Walks _rowCount rows of the location grid, which must not be more than its real row
        ' count.
        For i = 0 To _rowCount - 1

            s_비교동명 = ""
            s_비교동명 = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264598)).Value.ToString


            ' Mid is 1-based. Padding the name with the resource suffix lets a name shorter than
            ' i_검색길이 still produce a full-length piece to compare.
            If Mid(s_비교동명 & StringTable.StringTable.GetResourceString(1264606), 1, i_검색길이) = s_검색동명 Then
                ' A non-empty category requires an exact match on that row's category cell.
                If s랩명 <> "" Then
                    If s랩명 = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264630)).Value.ToString Then
                        GetLocationGrid2().RowCount = i_row_2 + 1
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264642)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264650)).Value.ToString
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264658)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264670)).Value.ToString
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264682)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264694)).Value.ToString
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264706)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264718)).Value.ToString
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264728)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264740)).Value.ToString
                        ' The last target column is always left empty for copied rows.
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264752)).Value = ""
                        If AppGlobals.GlobalState.DisplayScalePercent > 100 Then
                            GetLocationGrid2().Rows(i_row_2).Height = 35
                        End If
                        i_row_2 = i_row_2 + 1
                    End If
                Else
                    Dim 동선택 As Boolean
                    ' In list mode 1 the initial-letter bucket filters rows. An empty apartment
                    ' name is replaced by a resource default, so Substring(0, 1) has a character
                    ' to read.
                    If ListSelectionIndex = 1 Then
                        s_아파트명 = ""
                        동선택 = False
                        s_아파트명 = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264770)).Value.ToString
                        If s_아파트명 = "" Then s_아파트명 = StringTable.StringTable.GetResourceString(1264778)

                        If I_동선택후_지명_초성조건 = 16 Then
                            If s_아파트명.Substring(0, 1) > StringTable.StringTable.GetResourceString(1264784) Or s_아파트명.Substring(0, 1) < StringTable.StringTable.GetResourceString(1264790) Then 동선택 = True
                        Else
                            If s_아파트명.Substring(0, 1) >= InitialRangeStarts(I_동선택후_지명_초성조건) And s_아파트명.Substring(0, 1) < InitialRangeStarts(I_동선택후_지명_초성조건 + 1) Then 동선택 = True
                        End If
                        ' Code 0 accepts every row, whatever the range checks decided.
                        If I_동선택후_지명_초성조건 = 0 Then 동선택 = True
                        If 동선택 Then
                            '행 추가
                            GetLocationGrid2().RowCount = i_row_2 + 1
                            GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264796)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264804)).Value.ToString
                            GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264812)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264824)).Value.ToString
                            GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264836)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264848)).Value.ToString
                            GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264860)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264882)).Value.ToString

                            GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264892)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264904)).Value.ToString
                            GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264916)).Value = ""
                            If AppGlobals.GlobalState.DisplayScalePercent > 100 Then
                                GetLocationGrid2().Rows(i_row_2).Height = 35
                            End If

                            i_row_2 = i_row_2 + 1
                        End If
                    Else
                        ' Outside list mode 1, with no category, every prefix match is copied.
                        GetLocationGrid2().RowCount = i_row_2 + 1
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264934)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264942)).Value.ToString
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264950)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264962)).Value.ToString
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264974)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1264986)).Value.ToString
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1264998)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1265020)).Value.ToString

                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1265030)).Value = GetLocationGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1265042)).Value.ToString
                        GetLocationGrid2().Rows(i_row_2).Cells(StringTable.StringTable.GetResourceString(1265054)).Value = ""
                        If AppGlobals.GlobalState.DisplayScalePercent > 100 Then
                            GetLocationGrid2().Rows(i_row_2).Height = 35
                        End If
                        i_row_2 = i_row_2 + 1
                    End If
                End If
            End If
        Next
        ' Sorting happens only after all rows are written, so the order of copying does not
        ' matter.
        GetLocationGrid2().Sort(GetLocationGrid2().Columns(StringTable.StringTable.GetResourceString(1265072)), System.ComponentModel.ListSortDirection.Ascending)
        GetLocationGrid2().ClearSelection()
    End Sub


    ''' <summary>
    ''' Clicks on headers, which give negative indices, are ignored. When _isBilled is set, one
    ''' click clears it without moving the current cell, and the next click moves it.
    ''' </summary>
    Private Sub ZoneGrid_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        If _isBilled Then
            _isBilled = False
        Else
            GetLocationGrid2().CurrentCell = GetLocationGrid2().Rows(e.RowIndex).Cells(e.ColumnIndex)
        End If
    End Sub

End Class
End Namespace
