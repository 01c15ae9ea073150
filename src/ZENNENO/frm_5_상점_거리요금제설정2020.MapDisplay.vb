' Drives the map previews and zone-rate editing for a distance-based fee settings form. Each map
' load builds a marker-page URL from a latitude/longitude pair plus the browser's current size
' minus 5 pixels, and only tabs 0 and 2 have a browser to draw into. The pair last passed to
' 지도표시하기 is kept in _copyLabelText and _dongNameFilter, so resizing redraws that same point and
' then re-adds the exception zones. On load, the form fills a missing center point from the shop
' record and writes it out by SQL before the first draw. Zone edits go through a modal dialog that
' reports back through GlobalState before the database update runs.
Imports System.ComponentModel
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    Private _isAddMode As Boolean
    ''' <summary>
    ''' The only shown use is as the first argument to CoInternetSetFeatureEnabled in
    ''' InitializeForm.
    ''' </summary>
    Private Const DefaultMaxRows As Integer = 21


    ''' <summary>
    ''' Each map tab has its own flag, set before navigating, so further calls for that tab do
    ''' nothing while the flag stays True.
    ''' </summary>
    Public Sub 지도표시하기(S_지도위도 As String, s_지도경도 As String)

        Dim url As String


        ' The pair is stored before the tab check, so even a call made on tab 1 decides what
        ' 지도크기를_다시조정한다 draws later.
        _copyLabelText = S_지도위도
        _dongNameFilter = s_지도경도

        Select Case MainTabs.SelectedIndex

            Case 0
                If _exceptionZoneFlagA = False Then
                    _exceptionZoneFlagA = True
                    ' The width and height go last in the URL; a 400 by 300 browser ends it with
                    ' "&395&295".
                    url = "https://maps.example/marker.aspx?" & MAPNormalizeCoordinates(S_지도위도) & "&" & MAPNormalizeCoordinates(s_지도경도) & "&" & GetPreviewBrowser.Width - 5 & "&" & GetPreviewBrowser.Height - 5
                    NavigateAndWait(GetPreviewBrowser, url)
                End If
            Case 1


            Case 2
                If _exceptionZoneFlagC = False Then
                    _exceptionZoneFlagC = True
                    url = "https://maps.example/marker.aspx?" & MAPNormalizeCoordinates(S_지도위도) & "&" & MAPNormalizeCoordinates(s_지도경도) & "&" & WebBrowserControl_신통합.Width - 5 & "&" & WebBrowserControl_신통합.Height - 5
                    NavigateAndWait(WebBrowserControl_신통합, url)
                End If
        End Select


    End Sub


    Private Sub OnRegionTabChanged(sender As System.Object, e As System.EventArgs) Handles MainTabs.SelectedIndexChanged

        ' The raw tab index is copied into _baseRateGroup before any redraw, so it tracks tab 1 as
        ' well.
        _baseRateGroup = MainTabs.SelectedIndex

        Select Case MainTabs.SelectedIndex
            Case 0
                해당동예외지역표시하기()


            Case 1

            Case 2
                해당동예외지역표시하기()

        End Select
    End Sub

    ''' <summary>
    ''' Unlike 지도표시하기, this has no once-only flag and leaves _copyLabelText and _dongNameFilter
    ''' alone, so a later resize returns to the last point given to 지도표시하기.
    ''' </summary>
    Public Sub 지도_기본위치표시하기()
        Dim url As String

        Select Case MainTabs.SelectedIndex
            Case 0
                url = "https://maps.example/marker.aspx?" & MAPNormalizeCoordinates(GlobalState.Points_중심위도) & "&" & MAPNormalizeCoordinates(GlobalState.Points_중심경도) & "&" & GetPreviewBrowser.Width - 5 & "&" & GetPreviewBrowser.Height - 5
                NavigateAndWait(GetPreviewBrowser, url)

            Case 2
                url = "https://maps.example/marker.aspx?" & MAPNormalizeCoordinates(GlobalState.Points_중심위도) & "&" & MAPNormalizeCoordinates(GlobalState.Points_중심경도) & "&" & WebBrowserControl_신통합.Width - 5 & "&" & WebBrowserControl_신통합.Height - 5
                NavigateAndWait(WebBrowserControl_신통합, url)

        End Select
    End Sub

    Private Sub OnRateGridCellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        구역요금수정하기()
    End Sub

    ''' <summary>
    ''' The steps run in order: sort the grid, set _isAddMode, apply both setting paths, then start
    ''' Timer_설정저장, whose handler runs after this method returns.
    ''' </summary>
    Public Sub 설정내용저장()

        그리드정렬()
        _isAddMode = True
        설정하기(0)
        설정하기OLD_거리요금제설정_방식()
        Timer_설정저장.Start()

    End Sub

    ''' <summary>
    ''' Reads numbered keys 구역위도1/구역경도1, 구역위도2/구역경도2 and so on from the zone text, keeps the
    ''' bounding box and returns its midpoint. Zero doubles as "not yet set" for each bound. For
    ''' latitudes 37.50 and 37.60, min is 37.50, max is 37.60, and the center is 37.55 before
    ''' ShortenAroundMarker shortens it.
    ''' </summary>
    Private Function TryGetMapCenter(ByVal str_구역이름 As String, ByRef str_중점위도 As String, ByRef str_중점경도 As String) As Boolean

        Dim i_구역좌표 As Int32
        Dim str_위도 As String
        Dim str_경도 As String
        Dim n_현재위도 As Double
        Dim n_현재경도 As Double

        Dim j_i_최대위도 As Double
        Dim j_i_최대경도 As Double
        Dim j_i_최소위도 As Double
        Dim j_i_최소경도 As Double

        ' Both outputs are cleared first, then always overwritten by the midpoint, even when False
        ' is returned.
        str_중점위도 = ""
        str_중점경도 = ""

        j_i_최소위도 = 0
        j_i_최대위도 = 0
        j_i_최소경도 = 0
        j_i_최대경도 = 0

        For i_구역좌표 = 1 To 100000

            str_위도 = CStr(ScriptTools.Helpers.ExtractBetween(str_구역이름, "구역위도" & i_구역좌표))
            str_경도 = CStr(ScriptTools.Helpers.ExtractBetween(str_구역이름, "구역경도" & i_구역좌표))

            ' Only an empty latitude ends the scan; the longitude of the same index is not
            ' checked.
            If str_위도.Equals("") Then
                Exit For
            End If

            n_현재위도 = ParseDoubleOrZero(CStr(ScriptTools.Helpers.ParseCoordinateText(str_위도)))
            n_현재경도 = ParseDoubleOrZero(CStr(ScriptTools.Helpers.ParseCoordinateText(str_경도)))

            If n_현재위도 < j_i_최소위도 Or j_i_최소위도 = 0 Then
                j_i_최소위도 = n_현재위도
            End If
            If j_i_최대위도 < n_현재위도 Or j_i_최대위도 = 0 Then
                j_i_최대위도 = n_현재위도
            End If

            If n_현재경도 < j_i_최소경도 Or j_i_최소경도 = 0 Then
                j_i_최소경도 = n_현재경도
            End If
            If j_i_최대경도 < n_현재경도 Or j_i_최대경도 = 0 Then
                j_i_최대경도 = n_현재경도
            End If

        Next

        str_중점위도 = CStr(ScriptTools.Helpers.ShortenAroundMarker((j_i_최대위도 + j_i_최소위도) / 2))
        str_중점경도 = CStr(ScriptTools.Helpers.ShortenAroundMarker((j_i_최대경도 + j_i_최소경도) / 2))



        ' With no points both latitude bounds stay 0, so the sum is below 1 and the caller is told
        ' no center exists.
        If (j_i_최대위도 + j_i_최소위도) < 1 Then
            Return False
        Else

            Return True
        End If
    End Function


    Public Sub 선택한구역으로_중점을_이동하기()

        ' _copySourceKey is scanned as the zone text, and the preview map is moved only when a
        ' center was found.
        If TryGetMapCenter(_copySourceKey, _centerLatitude, _centerLongitude) = True Then
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetPreviewBrowser, _centerLatitude, _centerLongitude)
        End If


    End Sub

    Private Sub HandleDoWork(sender As System.Object, e As DoWorkEventArgs)

    End Sub

    Private Sub OnRateGridCellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)

    End Sub

    Private Sub OnEditZoneRateClicked(sender As System.Object, e As System.EventArgs)
        구역요금수정하기()
    End Sub

    Private Sub OnMapResizeRequested(sender As System.Object, e As System.EventArgs)
        지도크기를_다시조정한다()
    End Sub


    ''' <summary>
    ''' Reloads the stored point at the current browser size, then draws the exception zones again
    ''' on the newly loaded page.
    ''' </summary>
    Public Sub 지도크기를_다시조정한다()
        Dim url As String


        Select Case MainTabs.SelectedIndex

            Case 0
                url = "https://maps.example/marker.aspx?" & MAPNormalizeCoordinates(_copyLabelText) & "&" & MAPNormalizeCoordinates(_dongNameFilter) & "&" & GetPreviewBrowser.Width - 5 & "&" & GetPreviewBrowser.Height - 5
                NavigateAndWait(GetPreviewBrowser, url)
                Call 해당동_읽은DB_예외지역_지도에표시하기()


            Case 2
                url = "https://maps.example/marker.aspx?" & MAPNormalizeCoordinates(_copyLabelText) & "&" & MAPNormalizeCoordinates(_dongNameFilter) & "&" & WebBrowserControl_신통합.Width - 5 & "&" & WebBrowserControl_신통합.Height - 5
                NavigateAndWait(WebBrowserControl_신통합, url)
                Call 해당동_읽은DB_예외지역_지도에표시하기()


        End Select


    End Sub


    ''' <summary>
    ''' Every resize of the form reloads the map page for the active tab.
    ''' </summary>
    Private Sub OnFormResized(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        지도크기를_다시조정한다()

    End Sub

    Private Sub OnRateGridCellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)


    End Sub

    Private Sub InitializeForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' -1 marks the map, tab and row as not yet chosen.
        _activeMapIndex = -1
        _activeTabIndex = -1
        _selectedRowIndex = -1


        GetSaveButton.Text = "저장된 검색조건이 없습니다."
        GetCancelButton.Text = "저장된 검색조건이 없습니다."
        GetApplyButton.Text = "저장된 검색조건이 없습니다."



        CoInternetSetFeatureEnabled(DefaultMaxRows, 2, True)


        ' Each browser gets its own ScriptInterface, which page script reaches through
        ' window.external.
        WebBrowserControl_전체.ObjectForScripting = New ScriptInterface()
        GetPreviewBrowser.ObjectForScripting = New ScriptInterface()
        WebBrowserControl_신통합.ObjectForScripting = New ScriptInterface()

        MainTabs.SelectedIndex = 0


        BaseFeeInput.Text = ""
        DistanceFeeInput.Text = ""
        SurchargeInput.Text = ""
        DiscountInput.Text = ""

        ' The center is looked up only when either coordinate is missing; the first
        ' comma-separated field of GlobalState.상정번호지도표시 is the shop number used.
        If GlobalState.Points_중심경도 = "" Or GlobalState.Points_중심위도 = "" Then

            Dim 자료값() As String
            Dim 분리문자 As Char() = New Char() {","c}
            Dim 추가상점번호 As String
            Dim sim_주소_시도 As String
            Dim sim_주소_시군구 As String
            추가상점번호 = ""
            sim_주소_시도 = ""
            sim_주소_시군구 = ""

            자료값 = Trim(GlobalState.상정번호지도표시).Split(분리문자)
            추가상점번호 = 자료값(0)

            ' The two strings filled here become the center latitude and longitude on the next two
            ' lines.
            App.Configuration.RecordLoader.ParseResponseFields(sim_주소_시도, sim_주소_시군구, 추가상점번호, 0)

            GlobalState.Points_중심위도 = sim_주소_시도
            GlobalState.Points_중심경도 = sim_주소_시군구

            ' The SQL text is built from the new center and GlobalState.DatabaseName.
            GlobalState.s_DB처리문자열 = 추가추출할값_요금제기준설정
            GlobalState.s_DB처리문자열 = GlobalState.s_DB처리문자열 & 추가출력정의 & GlobalState.Points_중심위도 & 추가읽을값구분

            GlobalState.s_DB처리문자열 = GlobalState.s_DB처리문자열 & 추가출력정의 & GlobalState.Points_중심경도 & 추가읽을값구분

            GlobalState.s_DB처리문자열 = GlobalState.s_DB처리문자열 & "" & GlobalState.DatabaseName & ""

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(GlobalState.s_DB처리문자열) = -1 Then

            End If
        End If


        ' The tab is removed from the strip, yet its grid dgv_거리요금설정 is still used below.
        MainTabs.Controls.Remove(MainTabs.TabPages("Tp_거리요금설정"))


        dgv_거리요금설정.Columns.Item(2).DisplayIndex = 1

        ' The radio is checked only when the setting equals exactly 1.
        If GlobalState.거리요금설정구역내부직영 = 1 Then
            GetAmountRadio.Checked = True
        Else
            GetAmountRadio.Checked = False
        End If

        기본내용읽기()

        ' Set before the first redraw, which draws the stored point and the exception zones.
        _isAutoRefresh = True
        지도크기를_다시조정한다()

    End Sub


    ''' <summary>
    ''' Strips "%" and one trailing unit letter (m, M, k or K) from the selected cell before opening
    ''' the add dialog; "500m" has length 4, ends in "m", and becomes "500". A single character is
    ''' left as is.
    ''' </summary>
    Private Sub OnAddRateButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles ResetButton.Click
        Dim etc As Int32
        Dim 길이 As Int32
        Dim 단위문자 As String
        Dim 문자 As String

        문자 = CStr(dgv_거리요금설정.CurrentCell.Value)

        문자 = Replace(문자, "%", "")

        ' Saved after "%" is removed but before the unit letter is stripped.
        GlobalState.추가요금설정문자 = 문자


        etc = 0
        단위문자 = ""
        길이 = 0


        길이 = Len(Trim(문자))

        If 길이 > 1 Then

            단위문자 = Mid(문자, 길이, 1)
            If Mid(문자, 길이, 1) = "m" Or Mid(문자, 길이, 1) = "M" Or Mid(문자, 길이, 1) = "K" Or Mid(문자, 길이, 1) = "k" Then
                etc = 길이 - 1
                문자 = Mid(문자, 1, etc)
            End If

        Else

        End If

        GlobalState.현재거리표시 = 문자

        frm_거리요금재추가설정.ShowDialog()
        '거리요금을 설정하다.

    End Sub


    ''' <summary>
    ''' Copies the selected row's no, row_id and address into GlobalState for the dialog, which
    ''' reports acceptance through chk_report_SelectedItem and returns the new value in
    ''' m_SelectItem_Column.
    ''' </summary>
    Public Sub 구역요금수정하기()

        GlobalState.m_SelectItem_Column = CLng(dgv_정산예외_지역선택.Rows(_editRowIndex).Cells("no").Value)
        GlobalState.m_SelectItem_RowID = CLng(dgv_정산예외_지역선택.Rows(_editRowIndex).Cells("row_id").Value)
        GlobalState.e_DB_SuchakName = "" & dgv_정산예외_지역선택.Rows(_editRowIndex).Cells("주소").Value.ToString().Trim()
        GlobalState.saveMode = 2
        ' Cleared before the dialog opens, so a True left from an earlier edit cannot trigger the
        ' update.
        GlobalState.chk_report_SelectedItem = False
        Frm_구역요금_변경.ShowDialog()

        If GlobalState.chk_report_SelectedItem = True Then
            GlobalState.s_DB처리문자열 = "update  info_table set "
            GlobalState.s_DB처리문자열 = GlobalState.s_DB처리문자열 & " 행정동거리요금기본 = " & GlobalState.m_SelectItem_Column & " where Idx="
            ' The row is picked by _lastRefreshTicks, not by the grid row's row_id.
            GlobalState.s_DB처리문자열 = GlobalState.s_DB처리문자열 & "" & _lastRefreshTicks
            ' Fewer than one affected row counts as failure, and the grid and map are then left
            ' unchanged.
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(GlobalState.s_DB처리문자열) < 1 Then
                MessageBox.Show("설정하지 못했습니다.")
            Else
                dgv_정산예외_지역선택.Rows(_editRowIndex).Cells("new_heng").Value = GlobalState.m_SelectItem_Column
                InvokeBrowserScriptOne(GetPreviewBrowser)
                Call 예외지역지도다시표시하기()

            End If
        End If


    End Sub


End Class
End Namespace
