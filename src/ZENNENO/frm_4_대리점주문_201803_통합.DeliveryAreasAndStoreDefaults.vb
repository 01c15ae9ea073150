' Loads the deliverable district list, resets the order screen when an agency is selected, and
' handles a double-click on an address row. The district loader fills the dealer combo and
' DataGridView3 from a comma-separated global setting. It builds a dong LIKE filter for 아파트읽어오기
' and then refreshes the area grid. The store setup routine reads mode flags from
' AppGlobals.GlobalState to choose the screen layout and tab caption, then reloads agency status,
' balance, delay and fare settings, and puts a leading catch-all entry in the combo. The
' double-click handler either selects the matching combo district for a '전체' row, or checks the
' row's name against the combo items and shows the destination, storing the address in shared
' fields and globals.
Imports System.ComponentModel

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Destination text for the selected row: set from the grid address first, then replaced by the
    ''' reverse-geocoded address when coordinates are present.
    ''' </summary>
    Dim DestinationAddress As String

    ''' <summary>
    ''' Each district in the setting is reduced to a stem, and the stems are joined into one dong
    ''' LIKE fragment for 아파트읽어오기. The grid is then sorted so the longest names come first, and the
    ''' area grid is reloaded.
    ''' </summary>
    Public Sub 배달가능지역넣기_거리요금제()
        ' Only the whole string is trimmed, so entries keep any spaces around commas. The length
        ' column and the stems use trimmed text.
        Dim 배달가능구 As String = Trim(AppGlobals.GlobalState.거리요금제_지역_배달가능구)

        Dim 문자열, 총문자열 As String
        Dim 가능지역배열() As String
        Dim 갯수 As Integer

        Dim 토탈문자열길이 As Integer

        Dim 앞문자열 As String
        Dim 뒷문자열 As String
        Dim 잘린문자열 As String

        Dim 인덱스 As Integer

        Dim 구분자 As String

        문자열 = ""
        뒷문자열 = ""
        총문자열 = 배달가능구
        가능지역배열 = 총문자열.Split(","c)
        구분자 = ""
        갯수 = 가능지역배열.Length

        ' An empty setting still splits into one empty entry. That entry writes a blank combo item
        ' and row, and adds no filter text.
        For 인덱스 = 0 To 갯수 - 1
            GetDealerComboBox().Items.Add(가능지역배열(인덱스))

            문자열 = 가능지역배열(인덱스)

            ' Rows(index) does not create rows, so DataGridView3 must already hold at least as
            ' many rows as there are entries.
            GetDataGridView3().Rows(인덱스).Cells(0).Value = 문자열
            GetDataGridView3().Rows(인덱스).Cells(1).Value = 문자열.Trim.Length

            앞문자열 = Trim(Replace(문자열, "동", ""))

            토탈문자열길이 = 0
            잘린문자열 = ""

            Dim 뒷인덱스 As Integer : 뒷인덱스 = 0
            토탈문자열길이 = Len(Trim(앞문자열))

            ' A trailing '1' is not removed here; it only moves the checked position one character
            ' left. The cut below then also drops it when the syllable before it is 가, 나, 다 or 라.
            ' Example: 'X가1동' becomes 'X가1', length 3 drops to 2, the 2nd char is 가, so the stem
            ' is 'X'.
            If 토탈문자열길이 > 0 Then
                If Mid(앞문자열, 토탈문자열길이, 1) = "1" Then
                    토탈문자열길이 = 토탈문자열길이 - 1
                End If
            End If

            ' Stems of one character, or of two ending in '1', are kept whole. Example: '종로1가동'
            ' gives '종로1가' of length 4; the 4th char is 가, so the stem becomes '종로1'.
            If 토탈문자열길이 > 1 Then
                잘린문자열 = Mid(앞문자열, 토탈문자열길이, 1)

                If Mid(앞문자열, 토탈문자열길이, 1) = "가" Or
                 Mid(앞문자열, 토탈문자열길이, 1) = "나" Or
                 Mid(앞문자열, 토탈문자열길이, 1) = "다" Or
                 Mid(앞문자열, 토탈문자열길이, 1) = "라" Then

                    뒷인덱스 = 토탈문자열길이 - 1
                    앞문자열 = Mid(앞문자열, 1, 뒷인덱스)

                End If
            Else
                뒷인덱스 = 토탈문자열길이
            End If

            ' The first fragment gets no separator and later ones are prefixed with 'or', giving
            ' text such as ' dong like %A%or dong like %B%'.
            If 뒷문자열 = "" Then
                구분자 = ""
            Else
                구분자 = "or"
            End If
            ' An entry that reduces to nothing adds no condition. Single quotes are doubled before
            ' the stem is embedded.
            If 앞문자열 <> "" Then
                뒷문자열 = 뒷문자열 & 구분자 & " dong like %" & Replace(앞문자열, "'", "''") & "%"
            End If

        Next

        뒷문자열 = 뒷문자열 & ""

        ' After the loop the counter equals the entry count, and that count is passed along with
        ' the filter.
        If 뒷문자열 <> "" Then
            아파트읽어오기(뒷문자열, 인덱스)
        End If

        If 갯수 > 0 Then
            ' Descending on the length column, so longer district names come first.
            GetDataGridView3().Sort(GetDataGridView3().Columns(1), ListSortDirection.Descending)
        End If

        배달가능동_동앞지역_읽어오기()
    End Sub

    ''' <summary>
    ''' Loads the distinct first four characters of gugun for cities whose name contains the
    ''' database name, and binds the result to DataGridView4. A failed read shows an error, but
    ''' whatever AreaTable holds is still bound.
    ''' </summary>
    Public Sub 배달가능동_동앞지역_읽어오기()
        Dim SQL As String
        SQL = "Select distinct left(gugun,4) as dongname  from dan_bj_gugun"
        SQL = SQL & " where city like  '%" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "%'"
        SQL &= " order by dongname asc"
        If DataAccess2.ServerRegistry.Server01.GetDatatable(SQL, AreaAdapter, AreaTable) = False Then
            MessageBox.Show("주문처리 디비 오류")
        End If
        GetDataGridView4().DataSource = AreaTable

    End Sub
    ''' <summary>
    ''' Prepares the order screen for the agency in _agencyCode. Zone priority takes precedence over
    ''' distance fare when choosing the layout.
    ''' </summary>
    Public Sub 선택된_상점으로_호출_초기값_세팅하기()

        GetCallTextBox().Enabled = True

        Dim 대리점중지 As String

        ' Zone priority forces DistanceFareMode to 1, so the later DistanceFareMode checks take
        ' their non-zero branch in that mode.
        If AppGlobals.GlobalState.ZonePriorityMode = 1 Then
            AppGlobals.GlobalState.DistanceFareMode = 1
            StoreMode = 2
        Else
            StoreMode = 0
        End If

        AvailableAmount = AppGlobals.GlobalState.PreviousOrderNumber

        GetNoteTextBox().Text = ""

        GetNoteTextBox().Enabled = False
        GetCustomerGrid().Visible = False
        GetCustomerCodeBox().Text = ""

        전체가나다_주소즐겨찾기_읽어오기()
        GetDealerComboBox().Visible = True
        GetNewOrderButton().Visible = False
        GetCustomerCodeBox().Visible = False

        GetNoteTextBox().Visible = True
        GetCallTextBox().Visible = True

        ' There are three layouts: zone priority (ScreenMode 3), distance fare with the combo and
        ' note box visible, or the full 가나다 list (ScreenMode 0). The 가나다 layout hides the combo
        ' and text boxes and shows the order panel and grid.
        If AppGlobals.GlobalState.ZonePriorityMode = 1 Then
            ScreenMode = 3
            GetMainTabControl().TabPages(0).Text = "주문"

            GetOrderGrid2().Visible = False
            GetNewOrderButton().Visible = False
            구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()
        Else
            If AppGlobals.GlobalState.DistanceFareMode > 0 Then
                GetOrderGrid2().Visible = False

                ' The caption separates zone-configured agencies (ZoneRateCount > 0) from pure
                ' distance fare ones.
                If ZoneRateCount > 0 Then
                    GetMainTabControl().TabPages(0).Text = "주문" & "(구역설정)"
                Else
                    GetMainTabControl().TabPages(0).Text = "주문" & "(거리요금)"
                End If

                구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()

            Else
                GetMainTabControl().TabPages(0).Text = "주문" & "(전체가나다)"
                ScreenMode = 0
                GetDealerComboBox().Visible = False
                GetNewOrderButton().Visible = True
                GetCustomerCodeBox().Visible = True

                GetNoteTextBox().Visible = False
                GetCallTextBox().Visible = False
                GetButtonPanel().Visible = True
                OrderPanel().Visible = True
                OrderPanel().BringToFront()
                GetOrderGrid2().Visible = True
                GetOrderGrid2().ClearSelection()

                가나다_주소즐겨찾기_읽어오기(16)
            End If
        End If

        GetMainTabControl().SelectedIndex = 0

        AppSession.CommissionState.SettlementRound = 0
        CurrentIndex = 0
        PreviousIndex = 0
        IsInitialized = True

        SortMode = 0
        AppGlobals.GlobalState.AgencyOpenState = 0 '대리점 오픈 상태 읽어오기
        P업체현재상태및할증상태읽어오기()

        대리점중지 = AppGlobals.GlobalState.SlipDate

        ' SlipDate is overwritten with the agency code before 대리점상태읽기; its earlier value is held
        ' only in the local 대리점중지.
        AppGlobals.GlobalState.SlipDate = _agencyCode

        대리점상태읽기()

        App.DataAccess.ReportBuilder.ReadSingleValue(_agencyCode, ZoneFare)
        ' The pattern has no 0 placeholder, so a zero balance shows as an empty label; 1234567
        ' shows as 1,234,567.
        GetAmountLabel().Text = Format(ZoneFare, "###,###,###")

        ' Warns only when RetryCount is 1, point checking is on and the balance is at most 1000:
        ' 1000 warns, 1001 does not.
        If AppSettings.Defaults.RetryCount = 1 Then
            If ZoneFare > 1000 Then
            Else
                If AppGlobals.GlobalState.PointCheckEnabled = True Then
                    MsgBox("대리점 포인트가 부족합니다. 예치금을 확인해주세요.", MsgBoxStyle.Critical)
                End If
            End If
        End If

        ' With BaseDelayLevel 0 the panel and every delay option are disabled. The other branch
        ' re-enables only the panel, not the radios.
        If AppGlobals.GlobalState.BaseDelayLevel = 0 Then

            GetMainPanel().Enabled = False
            GetDelayImmediateRadio().Enabled = False
            GetDelay5Radio().Enabled = False
            GetDelay10Radio().Enabled = False
            GetDelay15Radio().Enabled = False
            GetDelay20Radio().Enabled = False
            GetDelay25Radio().Enabled = False
            GetDelay30Radio().Enabled = False
            GetDelay40Radio().Enabled = False
            GetDelay50Radio().Enabled = False
        Else
            GetMainPanel().Enabled = True
        End If

        DeliveryDelay = AppGlobals.GlobalState.DelayLevel

        지연시간표시하기()

        초기배달시간선택(DefaultDeliveryTime)

        ' The flag is cleared so a value left from an earlier agency cannot trigger the section
        ' fare read. LoadStatistics is the only call between this reset and the check.
        AppGlobals.GlobalState.DistanceFareSectionSet = 0
        AppGlobals.GlobalState.DistanceFareSectionText = ""

        Call App.Configuration.RecordLoader.LoadStatistics(_agencyCode)
        If AppGlobals.GlobalState.DistanceFareMode > 0 And AppGlobals.GlobalState.DistanceFareSectionSet = 1 Then
            거리요금구간설정금액읽기()
        End If

        ' A catch-all entry is inserted at combo index 0 and selected: '전체동' in zone priority
        ' mode, '거리요금제' otherwise.
        If AppGlobals.GlobalState.ZonePriorityMode = 1 Then
            동설정불러오기_설정화면초기화_대리점구역_우선요금제()
            GetDealerComboBox().Items.Insert(0, "전체동")
            GetDealerComboBox().SelectedItem = "전체동"
        Else
            배달가능동_거리요금제_동설정불러오기_거리요금제()
            GetDealerComboBox().Items.Insert(0, "거리요금제")
            GetDealerComboBox().SelectedItem = "거리요금제"
        End If

        If AppGlobals.GlobalState.DistanceFareMode = 0 Then

        Else
            InitExceptionAreas()
        End If

        GetCloseButton3().Enabled = True
        GetPrintButton2().Enabled = True
        GetDealerComboBox().Enabled = True
        GetMainTabControl().Visible = True

        GetMainTabControl().BringToFront()
        Me.Cursor = Cursors.Default
        배달가능동_동앞지역_읽어오기()

    End Sub

    ''' <summary>
    ''' Column 0 is matched to a combo district, column 1 is checked for '전체', and column 2 holds
    ''' the address. Column 3 is used for the area check, and columns 4 and 5 hold latitude and
    ''' longitude.
    ''' </summary>
    Public Sub DbG동선택후_지명_더블클릭선택()
        '배달가능구 선택

        Dim i As Integer

        ' A '전체' row only selects the combo item whose text, with spaces removed, equals column 0.
        ' It then sets IsItemSelected and returns without touching the map or address state; if
        ' nothing matches, the combo text is left unchanged.
        If GetCustomerGrid().CurrentRow.Cells(1).Value.ToString = "전체" Then
            IsSearchMatched = False
            For i = 0 To GetDealerComboBox().Items.Count - 1
                If GetDealerComboBox().Items(i).ToString.Replace(" ", "") = GetCustomerGrid().CurrentRow.Cells(0).Value.ToString Then
                    GetDealerComboBox().Text = GetDealerComboBox().Items(i).ToString
                    Exit For
                End If

            Next
            IsItemSelected = True
            Exit Sub
        End If

        GetSaveButton3().Visible = False
        StatusLabel().Text = ""
        wwwmap지도위치정하기(0)

        GetPreviewBrowser2().Visible = True

        GetToolbarPanel().Visible = False

        If OrderPanel().Visible = True Then
            OrderPanel().Visible = False
        End If

        SummaryPanel().Visible = True

        GetIncludeTaxCheckBox().Checked = False
        GetAllowDiscountCheckBox().Checked = False

        SummaryPanel().BringToFront()

        GetPageComboBox().Visible = False
        PhoneInput().Visible = True
        GetStatusLabel().Visible = True

        GetNoteTextBox().Enabled = False
        ' The column 2 address becomes the note text and is copied to SelectedAddress,
        ' JibunAddress and DestinationAddress.
        GetNoteTextBox().Text = GetCustomerGrid().CurrentRow.Cells(2).Value.ToString
        AppGlobals.GlobalState.SelectedAddress = GetNoteTextBox().Text

        Dim 총주소 As String

        Latitude = GetCustomerGrid().CurrentRow.Cells(4).Value.ToString
        Longitude = GetCustomerGrid().CurrentRow.Cells(5).Value.ToString
        JibunAddress = AppGlobals.GlobalState.SelectedAddress
        DestinationAddress = AppGlobals.GlobalState.SelectedAddress

        Dim 주소_확인 As Boolean = False

        ' The area check runs only when there are no zone rates and SearchMode is 1; otherwise the
        ' address is accepted.
        If ZoneRateCount = 0 And SearchMode = 1 Then

            ' The column 3 name is reduced to a stem by removing every 로, 길 and digit, plus the
            ' syllables 가, 나, 다, 라, 마, 바 and 사, wherever they occur. Example: '테헤란로12길' becomes
            ' '테헤란', length 3.
            Dim 앞문자열 As String
            Dim 토탈문자열길이 As Integer
            Dim 뒷인덱스 As Integer
            Dim 과연 As Boolean

            Dim 인덱스 As Integer

            앞문자열 = GetCustomerGrid().CurrentRow.Cells(3).Value.ToString

            뒷인덱스 = 0
            토탈문자열길이 = 0
            토탈문자열길이 = Len(Trim(앞문자열))
            앞문자열 = 앞문자열.Replace("로", "")
            앞문자열 = 앞문자열.Replace("길", "")

            앞문자열 = 앞문자열.Replace("1", "")
            앞문자열 = 앞문자열.Replace("2", "")
            앞문자열 = 앞문자열.Replace("3", "")
            앞문자열 = 앞문자열.Replace("4", "")
            앞문자열 = 앞문자열.Replace("5", "")
            앞문자열 = 앞문자열.Replace("6", "")
            앞문자열 = 앞문자열.Replace("7", "")
            앞문자열 = 앞문자열.Replace("8", "")
            앞문자열 = 앞문자열.Replace("9", "")
            앞문자열 = 앞문자열.Replace("0", "")

            앞문자열 = 앞문자열.Replace("가", "")
            앞문자열 = 앞문자열.Replace("나", "")
            앞문자열 = 앞문자열.Replace("라", "")
            앞문자열 = 앞문자열.Replace("마", "")
            앞문자열 = 앞문자열.Replace("다", "")
            앞문자열 = 앞문자열.Replace("바", "")
            앞문자열 = 앞문자열.Replace("사", "")
            토탈문자열길이 = Math.Max(Len(Trim(앞문자열)), 1)

            과연 = (Mid(앞문자열, 토탈문자열길이, 1) = "가" Or
                Mid(앞문자열, 토탈문자열길이, 1) = "나" Or
                Mid(앞문자열, 토탈문자열길이, 1) = "다" Or
                Mid(앞문자열, 토탈문자열길이, 1) = "라" Or
                Mid(앞문자열, 토탈문자열길이, 1) = "마" Or
                Mid(앞문자열, 토탈문자열길이, 1) = "에" Or
                Mid(앞문자열, 토탈문자열길이, 1) = "하" Or
                Mid(앞문자열, 토탈문자열길이, 1) = "복" Or
                Mid(앞문자열, 토탈문자열길이, 1) = "바" Or
                Mid(앞문자열, 토탈문자열길이, 1) = "사")

            ' A stem ending in a listed syllable loses that last character. The length is floored
            ' at 1 so Mid gets a valid position for an empty stem.
            If 과연 = True Then
                뒷인덱스 = 토탈문자열길이 - 1
                앞문자열 = Mid(앞문자열, 1, 뒷인덱스)
            End If

            '주소 동 확인 
            For 인덱스 = 0 To GetDealerComboBox().Items.Count - 1
                ' The first combo item containing the stem is selected, and the address counts as
                ' inside the delivery area.
                If GetDealerComboBox().Items(인덱스).ToString.IndexOf(앞문자열) >= 0 Then
                    IsSearchMatched = True
                    GetDealerComboBox().Text = GetDealerComboBox().Items(인덱스).ToString()

                    주소_확인 = True
                    Exit For
                End If
            Next

        Else

            주소_확인 = True

        End If

        ' When nothing matched, the user is told the address is outside the delivery area and no
        ' location is shown.
        If 주소_확인 = False Then
            MsgBox("배달권역 외 입니다", MsgBoxStyle.Critical)
        Else

            ' Only latitude is trimmed before the empty test. If either value is empty, the grid
            ' address stays in DestinationAddress.
            If Latitude.Trim = "" Or Longitude = "" Then
            Else
                Dim XN As String
                ' Coordinates go in longitude first, then latitude. The returned text is passed
                ' through ExtractValue with '/', and the result replaces DestinationAddress and
                ' the status label.
                XN = ContentLookup.ContentFetcher.GMap위치값가지고주소변환("", "", "", "", Longitude, Latitude, "")

                총주소 = App.Configuration.RecordLoader.ExtractValue(XN, "/", "")
                DestinationAddress = 총주소
                StatusLabel().Text = DestinationAddress
            End If

            목적지위도경도_GPS_좌표를_가지고_위치표시하기()

        End If

    End Sub

End Class
End Namespace
