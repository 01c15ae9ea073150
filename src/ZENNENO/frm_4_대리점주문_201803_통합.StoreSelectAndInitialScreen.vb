' Handles store selection and resets the order screen to its starting layout. Picking a store row
' copies its code, page index, order number and store code into fields and AppGlobals.GlobalState,
' reloads that store's settings, and rebuilds the starting values while layout is suspended. The
' starting-screen routines branch on AgencyRateMode, then DistanceRateAreaCount, then
' ZoneRateCount to decide which panels, grids and combo box show, and they set ScreenMode to 3, 2
' or 0. Other routines build an SQL query to load a district list into the second grid, find a row
' by text, copy a clicked order-grid row into fields, and work out the fee shown through
' CommissionState.
Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits Form


    Private Sub OnStoreGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' Reads from the current row of GetOrderGrid3, so a current row must exist. ResultCount is
    ''' zeroed on every call, but the store is reloaded only when the row's first-cell code differs
    ''' from _agencyCode. Clicking the same store again therefore only clears ResultCount.
    ''' </summary>
    Public Sub 상점마우스선택하기_()
        ResultCount = 0
        ' Both sides are trimmed, so a code that differs only in surrounding spaces counts as the
        ' same store.
        If _agencyCode = GetOrderGrid3().CurrentRow.Cells(0).Value.ToString().Trim() Then
        Else
            _agencyCode = GetOrderGrid3().CurrentRow.Cells(0).Value.ToString().Trim()
            GetSearchBox().Text = _agencyCode
            ' CInt and CLng throw if these cells hold values that cannot convert to numbers, and
            ' the fields after them are then left unset.
            SearchPageIndex = CInt(GetOrderGrid3().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1120478)).Value)
            SelectedOrderNo = CLng(GetOrderGrid3().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1120490)).Value)
            AppGlobals.GlobalState.SelectedStoreCode = GetOrderGrid3().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1120500)).Value.ToString().Trim()
            선택된_해당상점_설정값_DB에서_읽어오기()
            ' The date label text and _isDirectEntryAllowed are always set together, so the label
            ' shows the same mode as the flag.
            If AppGlobals.GlobalState.StoreDirectEntryEnabled Then
                GetDateLabel().Text = StringTable.StringTable.GetResourceString(1120512)
                _isDirectEntryAllowed = True
            Else
                GetDateLabel().Text = StringTable.StringTable.GetResourceString(1120524)
                _isDirectEntryAllowed = False
            End If
            ' SuspendLayout and ResumeLayout bracket the rebuild so the many control changes are
            ' laid out once. If the call between them throws, ResumeLayout is not reached.
            Me.SuspendLayout()
            선택된_상점으로_호출_초기값_세팅하기()
            Me.ResumeLayout()
        End If
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Builds the query from a fixed prefix, one pair of fragments per comma-separated name in
    ''' AreaNameList, then s동명 and the database name. Every inserted value has its single quotes
    ''' doubled. Example: "A, B" splits into "A" and " B", so the count is 2. "A" goes into the
    ''' first-name fragments, the loop adds "B" trimmed, and a closing fragment follows.
    ''' </summary>
    Public Sub 아파트읽어오기(s동명 As String, i해당지역 As Integer)
        Dim areaCount As Integer
        Dim areaNames() As String
        Dim areaList As String
        Dim sql As String = ""
        areaList = Trim(AppGlobals.GlobalState.AreaNameList)
        areaNames = areaList.Split(","c)
        areaCount = areaNames.Length
        sql = StringTable.StringTable.GetResourceString(1120536)
        ' An empty or comma-free list still splits into one element, so it takes this branch. This
        ' branch inserts AreaNameList itself, not the trimmed copy.
        If areaCount = 1 Then
            sql = sql & StringTable.StringTable.GetResourceString(1120668) & Replace(AppGlobals.GlobalState.AreaNameList, "'", "''") & StringTable.StringTable.GetResourceString(1120714)
            sql = sql & StringTable.StringTable.GetResourceString(1120724) & Replace(AppGlobals.GlobalState.AreaNameList, "'", "''") & StringTable.StringTable.GetResourceString(1120760)
        Else
            sql = sql & StringTable.StringTable.GetResourceString(1120774) & Replace(areaNames(0).Trim(), "'", "''") & StringTable.StringTable.GetResourceString(1120818)
            sql = sql & StringTable.StringTable.GetResourceString(1120828) & Replace(areaNames(0).Trim(), "'", "''") & StringTable.StringTable.GetResourceString(1120862)
            For index As Integer = 1 To areaCount - 1
                sql = sql & StringTable.StringTable.GetResourceString(1120872) & Replace(areaNames(index).Trim(), "'", "''") & StringTable.StringTable.GetResourceString(1120906)
                sql = sql & StringTable.StringTable.GetResourceString(1120916) & Replace(areaNames(index).Trim(), "'", "''") & StringTable.StringTable.GetResourceString(1120950)
            Next
            sql &= StringTable.StringTable.GetResourceString(1120960)
        End If
        sql &= Replace(s동명, "'", "''")
        sql = sql & StringTable.StringTable.GetResourceString(1120970) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1121028)
        sql &= StringTable.StringTable.GetResourceString(1121038)
        ' GetDatatable reports success as a Boolean. On failure the grid keeps its previous
        ' DataSource, and GridRowCount records that grid's row count.
        If Not DataAccess2.ServerRegistry.Database.GetDatatable(sql, _dongDataAdapter, _dongDataTable) Then
            GridRowCount = GetDataGridView2().RowCount
            Exit Sub
        Else
            GetDataGridView2().DataSource = _dongDataTable
        End If
        ' The columns are hidden only after a good read, so the grid holds columns with these names.
        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1121084)).Visible = False
        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1121094)).Visible = False
        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1121106)).Visible = False
        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1121118)).Visible = False
        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1121126)).Visible = False
        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1121138)).Visible = False
        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1121148)).Visible = False
        ' GridRowCount is updated on both paths, so it always matches what the grid currently
        ' shows.
        GridRowCount = GetDataGridView2().RowCount
    End Sub

    ''' <summary>
    ''' Does nothing when the note text is blank after trimming. Otherwise it scans the customer
    ''' grid from the top and stops at the first row whose named column contains the note text. The
    ''' match uses the untrimmed text and is case-sensitive.
    ''' </summary>
    Public Sub 목적지_단어검색하기()
        If GetNoteTextBox().Text.Trim() = "" Then
        Else
            For index As Integer = 0 To GetCustomerGrid().RowCount - 1
                If GetCustomerGrid().Rows(index).Cells(StringTable.StringTable.GetResourceString(1121160)).Value.ToString().IndexOf(GetNoteTextBox().Text) >= 0 Then
                    GetCustomerGrid().Rows(index).Selected = True
                    GetCustomerGrid().CurrentCell = GetCustomerGrid().Rows(index).Cells(0)
                    ' Scrolls so a deep match is not pinned to the top. Example: a match at row 12
                    ' makes row 5 the first shown. A match at row 8 or above becomes the top row
                    ' itself.
                    If index > 8 Then
                        GetCustomerGrid().FirstDisplayedScrollingRowIndex = index - 7
                    Else
                        GetCustomerGrid().FirstDisplayedScrollingRowIndex = index
                    End If
                    Return
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clicks on header cells, where an index is -1, are ignored. IsItemSelected works as a
    ''' one-shot flag: when it is set, this click only clears it and does not move the current cell.
    ''' </summary>
    Private Sub OnDestinationGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
        Else
            If IsItemSelected Then
                IsItemSelected = False
            Else
                GetCustomerGrid().CurrentCell = GetCustomerGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' _dueTicks stays 0 while the fee is worked out and is set to the shown amount at the end. The
    ''' rate routine is chosen by AgencyRateMode 1 first, then by DistanceFeeSectionMode 0, and
    ''' otherwise by the section-rate routine.
    ''' </summary>
    Public Sub 지도검색결과_요금_표시하기_20170413()
        _dueTicks = 0
        GetPreviewBrowser2().Visible = True
        GetToolbarPanel().Visible = False
        선택된_동이름에_별표_추가할증이_있는지검사한다()
        NameLabel().Text = Format(AppGlobals.GlobalState.SearchDistance, StringTable.StringTable.GetResourceString(1121168))
        ' ExtraFee is zeroed after the star check and before the rate routine. A value left there
        ' earlier reaches ComputeTotalPayout only if the rate routine sets it again.
        AppGlobals.GlobalState.ExtraFee = 0
        If AppGlobals.GlobalState.AgencyRateMode = 1 Then
            요금제_대리점_지정요금제인경우_거리계산_요금표시()
        ElseIf AppGlobals.GlobalState.DistanceFeeSectionMode = 0 Then
            요금제_거리계산_계산방식인경우_요금제표시_GI_거리요금구간설정0_인경우()
        Else
            요금제_거리계산_구간요금제인경우_요금제표시_GI_거리요금구간설정1_인경우()
        End If
        AppSession.CommissionState.ComputeTotalPayout(AppSession.CommissionState.BonusRateCount, ResultCount, AppGlobals.GlobalState.ExtraFee)
        ' The product is positive when both values are positive or both are negative. Example: 2 ×
        ' 3 gives red, while 0 × 5 gives black.
        If AppSession.CommissionState.SettlementRound * AppSession.CommissionState.SettlementLimit > 0 Then
            CodeLabel().ForeColor = Color.Red
        Else
            CodeLabel().ForeColor = Color.Black
        End If
        CodeLabel().Text = Format(ResultCount, StringTable.StringTable.GetResourceString(1121194))
        _dueTicks = ResultCount
    End Sub

    Public Sub 상점주문초기설정으로돌아가기()
        GetNoteTextBox().Visible = False
        GetButton11().Visible = True
    End Sub

    ''' <summary>
    ''' Resets the district combo, clears the phone, labels and text inputs, and hides the panels
    ''' and grids. InitExceptionAreas runs last, after the layout has been reset.
    ''' </summary>
    Public Sub 초기화면_거리요금제_전용설정_화면선택(i_고객관리끄기 As Integer, i_지도끄기 As Integer)
        cmb_동선택_text를_동선택_으로표시하기()
        GetNoteTextBox().Enabled = True
        GetNoteTextBox().Width = 187
        AppGlobals.GlobalState.CustomerPhone = ""
        NameLabel().Text = ""
        CodeLabel().Text = ""
        GetButtonPanel().Visible = False
        If GetContentPanel().Visible Then GetContentPanel().Visible = False
        OrderPanel().Visible = False
        SummaryPanel().Visible = False
        GetFooterPanel().Visible = False
        GetToolbarPanel().Visible = False
        GetCustomerGrid().Visible = False
        SummaryPanel().Visible = False
        GetHeaderPanel().Visible = False
        GetNoteTextBox().Text = ""
        PhoneInput().Text = ""
        RemarkTextBox().Text = ""
        GetOrderGrid2().Visible = False
        If AppGlobals.GlobalState.AgencyRateMode = 1 Then i_지도끄기 = 2
        If i_지도끄기 = 0 Then
            GetPreviewBrowser2().Visible = False
        Else
            GetPreviewBrowser2().Visible = False
        End If
        InitExceptionAreas()
    End Sub

    ''' <summary>
    ''' Under On Error Resume Next, a step that fails is skipped and the rest still runs.
    ''' IsSearchMatched is true only while the combo's items and selection change, and it is cleared
    ''' afterwards.
    ''' </summary>
    Public Sub cmb_동선택_text를_동선택_으로표시하기()
        On Error Resume Next
        IsSearchMatched = True
        GetDealerComboBox().Visible = True
        ' An empty combo gets one item, so the Items(0) check below has something to read.
        If GetDealerComboBox().Items.Count = 0 Then
            GetDealerComboBox().Items.Add(StringTable.StringTable.GetResourceString(1121216))
        End If
        ' When item 0 is not the expected text, that text is removed (first match) and added again
        ' at the end of the list. It is then chosen through SelectedItem.
        If GetDealerComboBox().Items(0) = StringTable.StringTable.GetResourceString(1121228) Then
        Else
            GetDealerComboBox().Items.Remove(StringTable.StringTable.GetResourceString(1121240))
            GetDealerComboBox().Items.Add(StringTable.StringTable.GetResourceString(1121252))
        End If
        GetDealerComboBox().SelectedItem = StringTable.StringTable.GetResourceString(1121264)
        IsSearchMatched = False
        GetNoteTextBox().Text = ""
    End Sub

    ''' <summary>
    ''' Marks the customer as new and loads CustomerPhone into the hidden phone box. The branch
    ''' order is the same as in 제일처음_기본화면설정하기20150515: rate mode 1 sets ScreenMode 3, district areas
    ''' set 2, and otherwise ScreenMode is 0 with the order panel and grid shown.
    ''' </summary>
    Public Sub 제일처음_기본화면설정하기_고객전화_20150515(B_신규인경우_인가 As Boolean)
        _isNewCustomer = True
        GetPhoneEntryPanel().Visible = True
        GetStatusLabel().Visible = False
        PhoneInput().Visible = False
        PhoneInput().Text = AppGlobals.GlobalState.CustomerPhone
        GetNoteTextBox().Text = ""
        GetCustomerGrid().Visible = False
        GetCustomerCodeBox().Text = ""
        If GetContentPanel().Visible Then GetContentPanel().Visible = False
        If AppGlobals.GlobalState.AgencyRateMode = 1 Then
            ScreenMode = 3
            GetMainTabControl().TabPages(0).Text = StringTable.StringTable.GetResourceString(1121276)
            GetOrderGrid2().Visible = False
            GetNewOrderButton().Visible = False
            구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()
        ElseIf AppGlobals.GlobalState.DistanceRateAreaCount > 0 Then
            GetOrderGrid2().Visible = False
            cmb_동선택_text를_동선택_으로표시하기()
            ScreenMode = 2
            구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()
        Else
            ScreenMode = 0
            GetDealerComboBox().Visible = False
            GetNewOrderButton().Visible = True
            GetCustomerCodeBox().Visible = True
            GetNoteTextBox().Visible = False
            GetAddressHelperControl().Visible = False
            GetButtonPanel().Visible = True
            OrderPanel().Visible = True
            OrderPanel().BringToFront()
            ' Shows the order grid only when it is hidden, which has the same effect as setting
            ' Visible to True.
            If GetOrderGrid2().Visible Then
            Else
                GetOrderGrid2().Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless DistanceRateAreaCount is positive. DongListLoading is set here and is
    ''' not cleared in this method. The extra item is inserted at index 0 after the list is filled
    ''' and is then selected.
    ''' </summary>
    Public Sub 동설정불러오기_거리요금제()
        On Error Resume Next
        If AppGlobals.GlobalState.DistanceRateAreaCount > 0 Then
            AppGlobals.GlobalState.DongListLoading = True
            GetDealerComboBox().Visible = True
            IsSearchMatched = True
            배달가능지역넣기_거리요금제()
            IsSearchMatched = True
            GetDealerComboBox().Items.Insert(0, StringTable.StringTable.GetResourceString(1121300))
            GetDealerComboBox().SelectedItem = StringTable.StringTable.GetResourceString(1121312)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the phone variant, this clears CustomerPhone and marks the customer as not new. It
    ''' also sets the first tab's caption on every path and clears the order grid's selection in the
    ''' fixed-rate case.
    ''' </summary>
    Public Sub 제일처음_기본화면설정하기20150515()
        _isNewCustomer = False
        AppGlobals.GlobalState.CustomerPhone = ""
        PhoneInput().Enabled = True
        GetNoteTextBox().Text = ""
        GetCustomerGrid().Visible = False
        GetCustomerCodeBox().Text = ""
        If GetContentPanel().Visible Then GetContentPanel().Visible = False
        If AppGlobals.GlobalState.AgencyRateMode = 1 Then
            ScreenMode = 3
            GetMainTabControl().TabPages(0).Text = StringTable.StringTable.GetResourceString(1121324)
            GetOrderGrid2().Visible = False
            GetNewOrderButton().Visible = False
            구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()
        ElseIf AppGlobals.GlobalState.DistanceRateAreaCount > 0 Then
            GetOrderGrid2().Visible = False
            cmb_동선택_text를_동선택_으로표시하기()
            ' With district areas present, the tab caption depends on whether zone rates also
            ' exist.
            If ZoneRateCount > 0 Then
                GetMainTabControl().TabPages(0).Text = StringTable.StringTable.GetResourceString(1121348)
            Else
                GetMainTabControl().TabPages(0).Text = StringTable.StringTable.GetResourceString(1121370)
            End If
            ScreenMode = 2
            구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()
        Else
            GetMainTabControl().TabPages(0).Text = StringTable.StringTable.GetResourceString(1121394)
            ScreenMode = 0
            GetDealerComboBox().Visible = False
            GetNewOrderButton().Visible = True
            GetCustomerCodeBox().Visible = True
            GetNoteTextBox().Visible = False
            GetAddressHelperControl().Visible = False
            GetButtonPanel().Visible = True
            OrderPanel().Visible = True
            OrderPanel().BringToFront()
            GetOrderGrid2().Visible = True
            GetOrderGrid2().ClearSelection()
        End If
        ' _deliveryAreaPending is set on every path, after the layout has been chosen.
        _deliveryAreaPending = True
    End Sub

    ''' <summary>
    ''' Shows the button and order panels, brings the order panel to the front, hides the other
    ''' panels and the customer grid, and clears the text inputs.
    ''' </summary>
    Public Sub 초기화면_거리요금제_가나다방식_병용화면_화면선택(i_고객관리끄기 As Integer, i_지도끄기 As Integer)
        cmb_동선택_text를_동선택_으로표시하기()
        If GetButtonPanel().Visible Then
        Else
            GetButtonPanel().Visible = True
        End If
        OrderPanel().Visible = True
        OrderPanel().BringToFront()
        SummaryPanel().Visible = False
        GetFooterPanel().Visible = False
        GetToolbarPanel().Visible = False
        GetCustomerGrid().Visible = False
        GetContentPanel().Visible = False
        GetHeaderPanel().Visible = False
        PhoneInput().Text = ""
        GetNoteTextBox().Text = ""
        RemarkTextBox().Text = ""
        InitExceptionAreas()
        If i_지도끄기 = 0 Then
            GetPreviewBrowser2().Visible = False
        Else
            GetPreviewBrowser2().Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Reads from GetOrderGrid2 even though the name mentions the customer grid. Setting
    ''' CurrentCell comes before On Error Resume Next, so an error there propagates. Later failures
    ''' are skipped, and the value keeps the reset set just above. For example, if cell 1 does not
    ''' convert, ResultCount stays 0.
    ''' </summary>
    Private Sub OnCustomerGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
            Return
        End If
        Dim rowIndex As Integer = e.RowIndex
        GetOrderGrid2().CurrentCell = GetOrderGrid2().Rows(e.RowIndex).Cells(e.ColumnIndex)
        AppGlobals.GlobalState.ExtraFee = 0
        On Error Resume Next
        Latitude = ""
        Longitude = ""
        _contactPhone = ""
        _contactEmail = ""
        ResultCount = 0
        _lastSavedTicks = 0
        _addressMode = 1
        ' Cell 0 fills the customer code, the note text and _lastSavedBy. Cell 1 fills ResultCount
        ' and _lastSavedTicks, and cell 2 fills SelectedRowAmount.
        GetCustomerCodeBox().Text = GetOrderGrid2().Rows(rowIndex).Cells(0).Value.ToString()
        GetNoteTextBox().Text = GetOrderGrid2().Rows(rowIndex).Cells(0).Value.ToString()
        GetNoteTextBox().Enabled = False
        ResultCount = CLng(GetOrderGrid2().Rows(rowIndex).Cells(1).Value)
        AppGlobals.GlobalState.SelectedRowAmount = CLng(GetOrderGrid2().Rows(rowIndex).Cells(2).Value)
        _lastSavedTicks = ResultCount
        _hasCustomerSelection = True
        _lastSavedBy = GetOrderGrid2().Rows(rowIndex).Cells(0).Value.ToString()
        ' In agency rate mode only, cells 1 to 4 also fill the credit limit, balance and contact
        ' fields, which were cleared above.
        If AppGlobals.GlobalState.AgencyRateMode = 1 Then
            _creditLimit = CLng(GetOrderGrid2().Rows(rowIndex).Cells(1).Value)
            _balance = CLng(GetOrderGrid2().Rows(rowIndex).Cells(2).Value)
            _contactPhone = GetOrderGrid2().Rows(rowIndex).Cells(3).Value.ToString()
            _contactEmail = GetOrderGrid2().Rows(rowIndex).Cells(4).Value.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Splits FullAddress at the first occurrence of SelectedDongName and keeps the rest with the
    ''' dong name removed and trimmed. Example: "X Dong 12-3" with "Dong" gives position 3, Mid
    ''' returns "Dong 12-3", and the result is "12-3". The dong name must occur in FullAddress,
    ''' because a position of 0 makes Mid throw.
    ''' </summary>
    Public Sub 동이름_주소_번지구분하기()
        IsSearchMatched = True
        GetDealerComboBox().Text = AppGlobals.GlobalState.SelectedDongName
        Dim position As Integer = InStr(AppGlobals.GlobalState.FullAddress, AppGlobals.GlobalState.SelectedDongName)
        AppGlobals.GlobalState.AddressDetail = Trim(Replace(Mid(AppGlobals.GlobalState.FullAddress, position, Len(AppGlobals.GlobalState.FullAddress) - position + 1), AppGlobals.GlobalState.SelectedDongName, ""))
        GetNoteTextBox().Text = AppGlobals.GlobalState.AddressDetail
        GetNoteTextBox().Enabled = False
    End Sub

    ''' <summary>
    ''' Resets the address and search modes and the stored variables, then picks a layout.
    ''' AgencyRateMode 1, or district areas with zone rates, gives the combined layout. District
    ''' areas alone give the distance-only layout and a map position. Everything else gives the
    ''' fixed-rate layout.
    ''' </summary>
    Public Sub 초기화면버턴누른효과(i_고객관리끄기 As Integer, i_지도끄기 As Integer)
        _addressMode = 0
        _searchMode = 0
        GetNoteTextBox().Enabled = True
        초기화시_도착지_금액_목적지_변수정리()
        If AppGlobals.GlobalState.AgencyRateMode = 1 Then
            초기화면_거리요금제_가나다방식_병용화면_화면선택(i_고객관리끄기, i_지도끄기)
        ElseIf AppGlobals.GlobalState.DistanceRateAreaCount > 0 Then
            ' These four visibility settings are applied before the district layout is chosen, so
            ' both district layouts start with the combo and note box showing.
            GetNewOrderButton().Visible = False
            GetCustomerCodeBox().Visible = False
            GetDealerComboBox().Visible = True
            GetNoteTextBox().Visible = True
            If ZoneRateCount > 0 Then
                초기화면_거리요금제_가나다방식_병용화면_화면선택(i_고객관리끄기, i_지도끄기)
            Else
                초기화면_거리요금제_전용설정_화면선택(i_고객관리끄기, i_지도끄기)
                wwwmap지도위치정하기(1)
            End If
        Else
            초기화면_고정요금제_전용방식_화면선택()
        End If
    End Sub

End Class
End Namespace
