' Sets up the order-location screen of a partial form according to the rate mode in the shared
' global state: zone-priority mode 1 first, then distance-rate mode when at least one distance
' rate exists, otherwise fixed-rate mode. The initial-screen and reset routines choose which
' panels, grids and tab caption to show, and record the mode in ScreenMode and the call route in
' CallType. The two dong-selection routines read DongComboBox, strip a trailing marker and certain
' suffix characters, and store the result in SearchedDongText and SearchedDongLength. They then
' fill the place list and lay out GetLocationGrid2 and the dealer panel according to
' HasApartmentCategory. Direct search goes either to a map region search or to a name search,
' chosen by the first character of the address text.
Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits Form

    ''' <summary>
    ''' Picks the first tab's caption in distance-rate mode: above zero selects one resource string,
    ''' zero or less the other.
    ''' </summary>
    Private ZoneAssignedCount As Integer
    ''' <summary>
    ''' Dong text after suffix stripping, stored by both dong-selection routines before the place
    ''' list is filled.
    ''' </summary>
    Private SearchedDongText As String

    ''' <summary>
    ''' Does anything only when at least one distance rate exists. It fills the combo with
    ''' deliverable areas, then inserts a resource-string entry at the top and selects an item by
    ''' another resource string; any runtime error in these steps is skipped and the next statement
    ''' runs.
    ''' </summary>
    Public Sub 동설정불러오기_거리요금제()
        On Error Resume Next
        If AppGlobals.GlobalState.DistanceRateCount > 0 Then
            AppGlobals.GlobalState.IsDongSettingLoading = True
            DongComboBox.Visible = True
            IsComboUpdating = True
            배달가능지역넣기_거리요금제()
            IsComboUpdating = True
            ' Inserting at index 0 puts this entry ahead of every filled area, which is the index
            ' that 지번_위치_직접검색 tests with SelectedIndex = 0.
            DongComboBox.Items.Insert(0, StringTable.StringTable.GetResourceString(1263738))
            DongComboBox.SelectedItem = StringTable.StringTable.GetResourceString(1263750)
        Else
        End If
    End Sub

    ''' <summary>
    ''' Clears the pickup info and address inputs, then picks one of three layouts in priority
    ''' order: zone-priority 1 gives ScreenMode 3, a positive distance-rate count gives ScreenMode
    ''' 2, otherwise the fixed-rate layout with ScreenMode 0. IsDefaultScreenReady is set at the end
    ''' of every branch.
    ''' </summary>
    Public Sub 제일처음_기본화면설정하기20150515()
        IsAddressSearchPending = False
        AppGlobals.GlobalState.PickupInfo = "" '승차지 정보초기화
        LocationInput.Enabled = True
        AddressTextBox.Text = ""
        GetLocationGrid2.Visible = False
        PlaceTextBox.Text = ""
        If FooterPanel.Visible Then FooterPanel.Visible = False

        ' Zone-priority mode is tested first, so when it is 1 the distance-rate count is not
        ' consulted even if positive.
        If AppGlobals.GlobalState.ZonePriorityMode = 1 Then
            ScreenMode = 3
            MainTabControl.TabPages(0).Text = StringTable.StringTable.GetResourceString(1263762)
            FixedRateGrid.Visible = False
            FixedRatePanel.Visible = False
            구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()

        ElseIf AppGlobals.GlobalState.DistanceRateCount > 0 Then
            FixedRateGrid.Visible = False
            cmb_동선택_text를_동선택_으로표시하기()
            If ZoneAssignedCount > 0 Then
                MainTabControl.TabPages(0).Text = StringTable.StringTable.GetResourceString(1263786)
            Else
                MainTabControl.TabPages(0).Text = StringTable.StringTable.GetResourceString(1263808)
            End If
            ScreenMode = 2
            구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()
        Else
            ' Fixed-rate layout: the dong combo and address box are hidden, and the place box,
            ' fixed-rate panel and grid are shown, with no grid row selected.
            MainTabControl.TabPages(0).Text = StringTable.StringTable.GetResourceString(1263832)
            ScreenMode = 0
            DongComboBox.Visible = False
            FixedRatePanel.Visible = True
            PlaceTextBox.Visible = True
            AddressTextBox.Visible = False
            AddressSearchPanel.Visible = False
            DongSelectPanel.Visible = True
            GetSummaryPanel.Visible = True
            GetSummaryPanel.BringToFront()
            FixedRateGrid.Visible = True
            FixedRateGrid.ClearSelection()
        End If
        IsDefaultScreenReady = True
    End Sub

    ''' <summary>
    ''' Sets IsDirectSearch, then routes on the first character of the trimmed address text. If it
    ''' lies between two resource-string bounds (string comparison), a map region search runs;
    ''' otherwise the result panels are hidden and a name search runs.
    ''' </summary>
    Public Sub 지번_위치_직접검색()
        AppGlobals.GlobalState.IsDirectSearch = True
        If Mid(AddressTextBox.Text.Trim, 1, 1) >= StringTable.StringTable.GetResourceString(1263856) And Mid(AddressTextBox.Text.Trim, 1, 1) <= StringTable.StringTable.GetResourceString(1263862) Then
            지역설정_지도검색하기20150515()
        Else
            ' Post-search cleanup runs only while the top combo entry is selected.
            If DongComboBox.SelectedIndex = 0 Then
                검색후_화면정리()
            End If

            AppGlobals.GlobalState.SearchKeyword = ""
            GetSummaryPanel.Visible = False
            DongPlacePanel.Visible = False   '동 지명 panel
            GetDealerPanel.Visible = False
            MapPanel.Visible = False
            GetLocationGrid2.Visible = False
            ' The report browser keeps a larger bottom margin at scales above 100; e.g. a
            ' 600-pixel container gives 550 instead of 562.
            If AppGlobals.GlobalState.ScreenScale > 100 Then
                GetReportBrowser.Height = MapContainerPanel.Height - 50
            Else
                GetReportBrowser.Height = MapContainerPanel.Height - 38
            End If
            HeaderPanel.Visible = False
            지도_명칭_검색하기()
        End If
    End Sub


    ''' <summary>
    ''' Shared reset layout for zone-priority and distance-rate modes: shows the dong selection and
    ''' summary panels, hides the result and filter panels, clears both address inputs and redraws
    ''' the dong map.
    ''' </summary>
    Public Sub 초기화면_거리요금제_가나다방식_병용화면_화면선택(i_고객관리끄기 As Integer, i_지도끄기 As Integer)
        cmb_동선택_text를_동선택_으로표시하기()

        If DongSelectPanel.Visible = False Then DongSelectPanel.Visible = True
        GetSummaryPanel.Visible = True
        GetSummaryPanel.BringToFront()
        HeaderPanel.Visible = False
        DongPlacePanel.Visible = False
        GetDealerPanel.Visible = False
        GetLocationGrid2.Visible = False
        FooterPanel.Visible = False
        FilterPanel.Visible = False
        LocationInput.Text = ""
        AddressTextBox.Text = ""
        RefreshDongMap()

        If i_지도끄기 = 0 Then

            MapPanel.Visible = False
        Else
            MapPanel.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Clears the call type, list selection and destination and fare variables, then dispatches in
    ''' the same mode order as 제일처음_기본화면설정하기20150515. Only the distance-rate branch swaps the
    ''' fixed-rate place box for the combo and address box before the shared layout.
    ''' </summary>
    Public Sub 초기화면버턴누른효과(i_고객관리끄기 As Integer, i_지도끄기 As Integer)
        CallType = 0

        ListSelectionIndex = 0

        AddressTextBox.Enabled = True
        초기화시_도착지_금액_목적지_변수정리()

        If AppGlobals.GlobalState.ZonePriorityMode = 1 Then
            초기화면_거리요금제_가나다방식_병용화면_화면선택(i_고객관리끄기, i_지도끄기)
        ElseIf AppGlobals.GlobalState.DistanceRateCount > 0 Then
            FixedRatePanel.Visible = False
            PlaceTextBox.Visible = False
            DongComboBox.Visible = True
            AddressTextBox.Visible = True
            초기화면_거리요금제_가나다방식_병용화면_화면선택(i_고객관리끄기, i_지도끄기)
        Else
            초기화면_고정요금제_전용방식_화면선택()
        End If
    End Sub

    ''' <summary>
    ''' Decides CallType: 1 goes to the fixed-rate integrated call, 0 to the distance-rate card
    ''' call. The header-panel test assigns CallType in both branches, so it overrides the
    ''' summary-panel test. For example, a visible header with both DestinationCoordinate and
    ''' DetailAddress filled gives 0, and gives 1 if either is empty.
    ''' </summary>
    Public Sub 호출_종류에_다른_구분_일반호출_카드호출()
        If GetSummaryPanel.Visible = True Then    '라디오 버턴이 보이고 있으면
            CallType = 1
        Else   '직접보이고 있으면
        End If
        If HeaderPanel.Visible = True Then     '지번검색중인면
            If DestinationCoordinate = "" Or DetailAddress = "" Then     '지번에서 건물 선택안했으면
                CallType = 1
            Else
                CallType = 0
            End If
        Else  '지도검색했으면
            CallType = 1
        End If

        '건물없는 지점
        If AppGlobals.GlobalState.ZonePriorityMode = 1 And DongComboBox.Text.Trim = StringTable.StringTable.GetResourceString(1263868) Then CallType = 1

        ' With CallType 1 and both the address and place boxes blank, the call is abandoned
        ' without a message.
        If CallType = 1 Then
            If AddressTextBox.Text.Trim = "" And PlaceTextBox.Text.Trim = "" Then
                Exit Sub
            End If
            호출_고정요금제_통합호출_정리_PB_클릭선택_카드인가_를가지고들어가야된다()
        Else
            호출_거리요금제_카드선택()
        End If

    End Sub


    ''' <summary>
    ''' Builds the place list for the dong in DongComboBox. Empty text or the placeholder entry only
    ''' refocuses the address box. Otherwise, a trailing marker sets HasAttachedPlaceName, passes
    ''' the text to SplitAttachedPlaceName and shortens the working length by one. If the character
    ''' at that length is one of nine suffix characters, the text is cut before it.
    ''' </summary>
    Public Sub 배달가능지역선택표시하기()
        FilterPanel.Visible = False
        Dim 검색된문자길이 As Integer
        Dim V2템프_지번추정문자 As String = ""
        Dim 뒤지명제거지번길이 As Integer = 0
        Dim 건물포함_검색가능여부 As Boolean

        ' Errors from any later step, including grid column lookups by name, are skipped and
        ' execution continues with the next line.
        On Error Resume Next

        DongSelectPanel.Visible = False
        If FooterPanel.Visible Then FooterPanel.Visible = False
        AppGlobals.GlobalState.HasAttachedPlaceName = False

        건물포함_검색가능여부 = False
        If DongComboBox.Text <> "" And DongComboBox.Text <> StringTable.StringTable.GetResourceString(1263880) Then
            건물포함_검색가능여부 = True
            V2템프_지번추정문자 = Trim(DongComboBox.Text)
            검색된문자길이 = Len(Trim(DongComboBox.Text))
        End If

        If 건물포함_검색가능여부 Then
            ' A one-character text skips all stripping and keeps length 1.
            If 검색된문자길이 > 1 Then
                If 검색된문자길이 > 0 Then
                    '압구정 등 지번에 붙어 있는 지명제거
                    If Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263892) Then
                        AppGlobals.GlobalState.HasAttachedPlaceName = True
                        App.Configuration.RecordLoader.SplitAttachedPlaceName(V2템프_지번추정문자, AppGlobals.GlobalState.AttachedPlaceName)
                        검색된문자길이 = 검색된문자길이 - 1
                    End If
                End If
                ' If the text is left unchanged, five characters ending in the marker with a
                ' suffix at position 4 give working length 4, a match, and a 3-character text with
                ' 뒤지명제거지번길이 3.
                Dim 끝문자 = Mid(V2템프_지번추정문자, 검색된문자길이, 1)

                If Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263898) _
                   Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263904) _
                   Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263910) _
                   Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263916) _
                   Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263922) _
                   Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263928) _
                   Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263934) _
                   Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263940) _
                   Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263946) Then
                    뒤지명제거지번길이 = 검색된문자길이 - 1
                    V2템프_지번추정문자 = Mid(V2템프_지번추정문자, 1, 뒤지명제거지번길이)
                End If
            Else
                뒤지명제거지번길이 = 검색된문자길이
            End If

            DongSelectPanel.Visible = False
            If FooterPanel.Visible Then FooterPanel.Visible = False
            SearchedDongText = V2템프_지번추정문자
            ' When no suffix was cut from a longer text, the length is still 0 here and becomes
            ' the full text length; e.g. a 3-character name with no suffix ends at 3.
            If 뒤지명제거지번길이 = 0 And Len(V2템프_지번추정문자) <> 0 Then
                뒤지명제거지번길이 = Len(V2템프_지번추정문자)
            End If
            SearchedDongLength = 뒤지명제거지번길이

            동선택후지명을_검색된_해당동의_지명에넣기_2016(V2템프_지번추정문자, 뒤지명제거지번길이, 0)

            ' When IsSearchSuppressed is True, the apartment check is skipped and
            ' HasApartmentCategory keeps its earlier value instead of being reset to False.
            If IsSearchSuppressed Then
                '지번대로 지명을 찾았는대로 넣었을때는 아파트 및 건물 제외 옵션임
            Else
                HasApartmentCategory = False
                아파트카테고리있는지없는지검사(V2템프_지번추정문자, 뒤지명제거지번길이)
            End If

            Dim 지도너비 = 0
            Dim 지도높이 = 0
            지도높이 = MapPanel.Height
            지도너비 = MapPanel.Width

            GetLocationGrid2.Left = DongSelectPanel.Left + 1
            DongPlacePanel.Visible = True
            ' With apartments, the dealer panel shows, the map hides and the grid keeps its
            ' earlier size. Without them, the grid is fixed at width 366, top 97 and a height 156
            ' less than the tab control.
            If HasApartmentCategory Then
                GetDealerPanel.Visible = True   '건물 라디오 checked 1으로 설정
                MapPanel.Visible = False   '지도 해제
            Else
                GetLocationGrid2.Width = 366
                GetLocationGrid2.Top = 97
                GetDealerPanel.Visible = False
                GetLocationGrid2.Height = MainTabControl.Height - 156
            End If
            GetLocationGrid2.Visible = True
            ' The first named column fills the grid width and the other two named columns are
            ' hidden, so one column shows.
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1263952)).Width = GetLocationGrid2.Width
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1263960)).Visible = False
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1263972)).Visible = False
            GetLocationGrid2.ClearSelection()
            AddressTextBox.Focus()
        Else
            AddressTextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same dong parsing as 배달가능지역선택표시하기, but it never runs the apartment check, so it
    ''' relies on the current HasApartmentCategory, and it shifts the layout by LayoutOffset. With
    ''' empty or placeholder text, nothing happens after the panels are hidden.
    ''' </summary>
    Public Sub 라디오버턴해당항목선택시아파트표시하기()
        FilterPanel.Visible = False
        Dim 뒤지명제거지번길이 As Integer = 0
        Dim V2템프_지번추정문자 As String = ""
        Dim V2동선택추정문자 As String = ""

        On Error Resume Next

        DongSelectPanel.Visible = False
        If FooterPanel.Visible Then FooterPanel.Visible = False
        AppGlobals.GlobalState.HasAttachedPlaceName = False

        V2동선택추정문자 = DongComboBox.Text
        If V2동선택추정문자 <> "" And V2동선택추정문자 <> StringTable.StringTable.GetResourceString(1263984) Then
            V2템프_지번추정문자 = Trim(V2동선택추정문자)
            Dim 검색된문자길이 As Integer = Len(Trim(V2동선택추정문자))

            If 검색된문자길이 > 1 Then
                If 검색된문자길이 > 0 Then
                    '압구정 등 지번에 붙어 있는 지명제거
                    If Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1263996) Then
                        AppGlobals.GlobalState.HasAttachedPlaceName = True
                        App.Configuration.RecordLoader.SplitAttachedPlaceName(V2템프_지번추정문자, AppGlobals.GlobalState.AttachedPlaceName)
                        검색된문자길이 = 검색된문자길이 - 1
                    End If
                End If
                Dim 끝문자 = Mid(V2템프_지번추정문자, 검색된문자길이, 1)

                If Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1264002) _
                    Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1264008) _
                        Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1264014) _
                            Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1264020) _
                                Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1264026) _
                                    Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1264032) _
                                        Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1264038) _
                                            Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1264044) _
                                                Or Mid(V2템프_지번추정문자, 검색된문자길이, 1) = StringTable.StringTable.GetResourceString(1264050) Then
                    뒤지명제거지번길이 = 검색된문자길이 - 1
                    V2템프_지번추정문자 = Mid(V2템프_지번추정문자, 1, 뒤지명제거지번길이)
                End If
            Else
                뒤지명제거지번길이 = 검색된문자길이
            End If

            DongSelectPanel.Visible = False
            If FooterPanel.Visible Then FooterPanel.Visible = False
            SearchedDongText = V2템프_지번추정문자
            If 뒤지명제거지번길이 = 0 And Len(V2템프_지번추정문자) <> 0 Then
                뒤지명제거지번길이 = Len(V2템프_지번추정문자)
            End If
            SearchedDongLength = 뒤지명제거지번길이

            동선택후지명을_검색된_해당동의_지명에넣기_2016(V2템프_지번추정문자, 뒤지명제거지번길이, 0)

            ' y값 is the grid's extra downward shift: 53 plus LayoutOffset with apartments,
            ' LayoutOffset alone without.
            Dim y값 = 0
            Dim X값 = 0
            If HasApartmentCategory Then
                y값 = 53 + LayoutOffset
            Else
                y값 = 0 + LayoutOffset
            End If

            Dim 지도높이 = 0
            Dim 지도너비 = 0
            지도높이 = MapPanel.Height
            지도너비 = MapPanel.Width

            GetLocationGrid2.Left = DongSelectPanel.Left + 1
            DongPlacePanel.Visible = True
            GetLocationGrid2.Width = 366
            GetLocationGrid2.Top = 130 + LayoutOffset
            ' The grid widens to the tab width minus 20 whenever the tab is wider than 386; e.g. a
            ' 500-wide tab gives 480, and a 380-wide tab keeps 366.
            If MainTabControl.Width - GetLocationGrid2.Width > 20 Then
                GetLocationGrid2.Width = MainTabControl.Width - 20
            End If
            If HasApartmentCategory Then   '아파트가 있다...
                ' With LayoutOffset 10: the grid starts at top 140, the dealer panel goes to 149,
                ' the grid moves to 203, and the grid height is the tab height minus 220.
                GetDealerPanel.Top = GetLocationGrid2.Top - 1 + LayoutOffset
                GetLocationGrid2.Top = GetLocationGrid2.Top + y값
                GetLocationGrid2.Height = MainTabControl.Height - 210 - LayoutOffset

                GetDealerPanel.Visible = True   '건물 라디오 checked 1으로 설정
                MapPanel.Visible = False   '지도 해제
            Else
                ' Without apartments, the map stays visible and the grid height is the tab height
                ' less 156 and LayoutOffset.
                GetLocationGrid2.Height = (MainTabControl.Height - 156) - LayoutOffset
                GetDealerPanel.Visible = False
                MapPanel.Visible = True
            End If
            GetLocationGrid2.Visible = True
            ' This column is 10 narrower than the grid, where the other routine uses the full grid
            ' width.
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1264056)).Width = GetLocationGrid2.Width - 10
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1264064)).Visible = False
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1264076)).Visible = False
            GetLocationGrid2.ClearSelection()
            AddressTextBox.Focus()
        Else
        End If
    End Sub


End Class
End Namespace
