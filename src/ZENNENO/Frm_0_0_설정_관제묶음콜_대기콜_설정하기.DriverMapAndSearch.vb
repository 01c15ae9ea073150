' Builds the driver-map address for the embedded browser, registers database connection settings,
' and handles the form's search, hotkey, grid and timer events. The two search key-up handlers
' store typed text in _callSearchText and S_대기콜_검색어_출발지명_20250629 and reload the waiting-call
' grid. 단어검색시작하기 later reads those same fields, chosen by a kind string, to decide with a phonetic
' matcher whether a candidate text matches. A resize request sets IsLocked and restarts
' Tim_지도크기변경2초, whose tick scrolls the map browser by the button panel's size.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Contexts
Imports System.Security.Cryptography
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.CallType
Imports Microsoft.VisualBasic.FileIO
Imports MqttLib


Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits Form


    ''' <summary>
    ''' Builds the map query from the browser size and the filter text, then navigates. If the
    ''' browser already shows that exact address, the _alertMessage timestamp decides what happens.
    ''' Within 120 seconds of the stored time, the target becomes a resource string. Otherwise the
    ''' timestamp is reset and the same address is loaded again.
    ''' </summary>
    Public Sub 기사위치_지도표시하기_20250625_XX()
        Dim s_내용 As String = ""


        ' Strips the base prefix so that filter text already holding it is not embedded twice in
        ' the query.
        Dim s_수정할문구 As String = _filterText.Replace("http://203.0.113.10:8080/", "").Trim
        Dim i_1 As Integer = 1
        Select Case i_1
            Case = 1
                ' Margins are subtracted from the browser size; for example, an 820x625 browser
                ' gives mapX=800 and mapY=600. The caller and filter parts are percent-encoded so
                ' spaces and Korean text survive in the query.
                s_내용 = "http://203.0.113.10:8080/" &
"?mapX=" & GetMapBrowser().Size.Width - 20 & "&mapY=" & GetMapBrowser().Size.Height - 25 & "&zoom=Y" & "&caller=" & ScriptTools.Helpers.PercentEncode(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(471922) & ScriptTools.Helpers.PercentEncode(s_수정할문구) & StringTable.StringTable.GetResourceString(471936)

            Case Else
                Exit Sub
        End Select

        Try
            ' With no page or body loaded yet, only a collection pass runs, and the navigation
            ' below still goes to the newly built address.
            If GetMapBrowser().Url Is Nothing OrElse GetMapBrowser().Document.Body Is Nothing Then
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GC.Collect()

            ElseIf _
                GetMapBrowser().Url.AbsoluteUri.ToString = s_내용 Then

                ' _alertMessage holds a timestamp as text; an empty value starts the window at the
                ' current time.
                If _alertMessage = "" Then
                    _alertMessage = Now.ToString
                End If
                ' Example: stored 10:00:00 and now 10:01:30 gives 90, which is under 120, so the
                ' target is replaced. At 10:02:00 the difference is 120, so the stamp resets and
                ' the same address is reloaded. CDate parses back the text written by Now.ToString
                ' under the current culture.
                If DateDiff(DateInterval.Second, CDate(_alertMessage), Now) >= 120 Then
                    _alertMessage = Now.ToString
                Else



                    s_내용 = StringTable.StringTable.GetResourceString(471980)
                End If


                GC.Collect()
                GC.WaitForPendingFinalizers()
                GC.Collect()
            End If
        Catch ex As Exception

        End Try

        ' s_내용 is by now either a new address, the current address or the resource string; a
        ' navigation failure is swallowed.
        Try
            GetMapBrowser().Navigate(s_내용)
        Catch ex As Exception
            Try
            Catch ex2 As Exception
            End Try

        End Try
    End Sub


    ''' <summary>
    ''' Assembles server and instance names from resource-string pieces, picks the port, and passes
    ''' them to Server21.SetServer. DBName and UserID are taken from globals that this method does
    ''' not set.
    ''' </summary>
    Public Sub DBconnection_기사_접수() '전방부 컴퓨터 수동db설정
        AppGlobals.GlobalState.ConnectionPort = 1433


        ' Cleared first so the concatenation below replaces any earlier value.
        AppGlobals.GlobalState.ConnectionString = ""
        Dim o_서버주소1 As Object = StringTable.StringTable.GetResourceString(472030)
        Dim o_서버주소2 As Object = StringTable.StringTable.GetResourceString(472038)
        Dim o_서버주소3 As Object = StringTable.StringTable.GetResourceString(472046)
        AppGlobals.GlobalState.ConnectionString = o_서버주소1 & o_서버주소2 & o_서버주소3

        Dim o_인스턴스1 As Object = StringTable.StringTable.GetResourceString(472056)
        Dim o_인스턴스2 As Object = StringTable.StringTable.GetResourceString(472068)
        Dim o_인스턴스3 As Object = StringTable.StringTable.GetResourceString(472084)
        Dim o_인스턴스4 As Object = StringTable.StringTable.GetResourceString(472098)
        AppGlobals.GlobalState.InstanceName = o_인스턴스1 & o_인스턴스2 & o_인스턴스3 & o_인스턴스4

        ' Only the presence of this marker file matters; its contents are not read. Without it the
        ' port stays 1433.
        If File.Exists("C:\연결DB정보확인_SQLExpress(전방부).txt") Then
            AppGlobals.GlobalState.ConnectionPort = 5606
        End If

        DataAccess2.ServerRegistry.Server21.SetServer(AppGlobals.GlobalState.ConnectionString,
              AppGlobals.GlobalState.InstanceName, AppGlobals.GlobalState.DBName,
              AppGlobals.GlobalState.UserID, AppGlobals.GlobalState.ConnectionPort)


    End Sub


    ''' <summary>
    ''' Each tick scrolls the map browser to the button panel's width and height; this handler does
    ''' not stop the timer.
    ''' </summary>
    Private Sub OnMapFormResized(sender As Object, e As EventArgs) Handles Tim_지도크기변경2초.Tick
        LayoutHelpers.BrowserScriptHelper.ScrollPageTo(GetMapBrowser(), GetPanelButtons().Width, GetPanelButtons().Height)
    End Sub

    ''' <summary>
    ''' Stop then Start restarts the countdown, so repeated resize requests push the tick back
    ''' instead of stacking.
    ''' </summary>
    Private Sub OnMapResizeRequested(sender As Object, e As EventArgs)
        IsLocked = True
        Tim_지도크기변경2초.Stop()
        Tim_지도크기변경2초.Start()
    End Sub


    Private Sub OnMapResizeEnded(sender As Object, e As EventArgs)

        IsLocked = False

    End Sub

    ''' <summary>
    ''' _lastSearchText is the word 단어검색시작하기 uses for the listbox_관제_지역선택 kind, so it is cleared
    ''' together with the box before the rows are refreshed.
    ''' </summary>
    Private Sub OnClearSearchClick(sender As Object, e As EventArgs)
        _lastSearchText = ""
        get_SearchTextBox().Text = ""
        RefreshGridRows()
    End Sub

    ''' <summary>
    ''' An empty argument asks for every driver's position, not a filtered set.
    ''' </summary>
    Private Sub OnRefreshAllDriversClick(sender As Object, e As EventArgs)
        IsRowSelectionBusy = True
        IsLocked = False
        기사_전체기사_위치_지도표시하기_20250625("")
    End Sub

    Private Sub OnNoCallsRefresh(sender As Object, e As EventArgs)
        ' The driver map is reloaded only when the waiting-call grid has no rows.
        If get_WaitingCallGrid(). _
            RowCount < 1 Then
            GetRefreshTimer2().Start()
            기사_전체기사_위치_지도표시하기_20250625("")
        End If

    End Sub

    Private Sub OnSearchBoxIdle(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnCheckboxEnableChanged(sender As Object, e As EventArgs)
        ' The settings panel's Enabled state follows the checkbox.
        If GetEnableCheckBox().Checked = True Then
            GetSettingsPanel2().Enabled = True
        Else
            GetSettingsPanel2().Enabled = False
        End If
    End Sub

    Private Sub OnReloadDriverMapClick(sender As Object, e As EventArgs)
        GetRefreshTimer2().Start()
        기사_전체기사_위치_지도표시하기_20250625("")

    End Sub

    ''' <summary>
    ''' Flips _allRowsChecked and writes it into column 0 of every group-call row, so clicks
    ''' alternate between checking and unchecking all. An empty grid leaves the flag unchanged.
    ''' </summary>
    Private Sub OnToggleAllRowCheckboxes(sender As Object, e As EventArgs)

        ' Exits early so an empty grid does not flip the flag.
        If get_GroupCallGrid().RowCount < 1 Then Exit Sub
        If _allRowsChecked = True Then
            _allRowsChecked = False
        Else
            _allRowsChecked = True
        End If
        For i1 As Integer = 0 To get_GroupCallGrid().RowCount - 1
            get_GroupCallGrid().Rows(i1).Cells(0).Value = _allRowsChecked
        Next



    End Sub


    ''' <summary>
    ''' F1, F2 and F3 each clear all three search boxes and focus a different one, so only one
    ''' search stays active. F6 and F10 run the group call and the assignment actions.
    ''' </summary>
    Private Sub OnHotkeyPressed(sender As Object, e As KeyEventArgs)


        If e.KeyCode = Keys.F1 Then
            get_NumberTextBox().Text = ""
            get_FilterTextBox().Text = ""
            get_SearchTextBox().Text = ""
            get_FilterTextBox().Focus()

        End If
        If e.KeyCode = Keys.F2 Then
            get_NumberTextBox().Text = ""
            get_FilterTextBox().Text = ""
            get_SearchTextBox().Text = ""
            get_NumberTextBox().Focus()

        End If
        If e.KeyCode = Keys.F3 Then
            get_NumberTextBox().Text = ""
            get_FilterTextBox().Text = ""
            get_SearchTextBox().Text = ""
            get_SearchTextBox().Focus()

        End If

        If e.KeyCode = Keys.F6 Then
            묶음호출하기()
        End If
        If e.KeyCode = Keys.F10 Then
            선택전표_기사배정하기_20250631()
        End If

    End Sub

    Private Sub OnGridSelectionNoop(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Shared by both key-up handlers and by 단어검색시작하기, which reads it for the listbox_관제_출발지명 kind.
    ''' </summary>
    Dim S_대기콜_검색어_출발지명_20250629 As String
    ''' <summary>
    ''' Clears the other handler's field first, so the two searches never both carry a term.
    ''' </summary>
    Private Sub OnCallSearchKeyUp(sender As Object, e As KeyEventArgs)
        S_대기콜_검색어_출발지명_20250629 = ""
        ' ProcessKey is reported while an IME is composing, so half-built Hangul syllables do not
        ' trigger a search.
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        _callSearchText = get_NumberTextBox().Text
        ' An empty box reloads the grid with no filter.
        If _callSearchText = "" Then
            get_FilterTextBox().Text = ""
            관제_대기콜_읽어그리드에_넣기_20250626("", "")
            Exit Sub
        End If

        ' A search needs more than one non-space character; "0" does nothing, while "01" searches
        ' by 전화번호.
        If _callSearchText.Trim.Length > 1 Then
            관제_대기콜_읽어그리드에_넣기_20250626(_callSearchText, "전화번호")

        End If
    End Sub
    Private Sub OnDriverSearchKeyUp(sender As Object, e As KeyEventArgs)
        _callSearchText = ""
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        S_대기콜_검색어_출발지명_20250629 = get_FilterTextBox().Text
        If S_대기콜_검색어_출발지명_20250629 = "" Then
            get_FilterTextBox().Text = ""
            관제_대기콜_읽어그리드에_넣기_20250626("", "")

            Exit Sub
        End If

        ' Same two-character minimum as the phone search, applied to 출발지명.
        If S_대기콜_검색어_출발지명_20250629.Trim.Length > 1 Then
            관제_대기콜_읽어그리드에_넣기_20250626(S_대기콜_검색어_출발지명_20250629, "출발지명")

        End If
    End Sub

    ''' <summary>
    ''' B_검색결과 is set only when a search word remains after cleanup. The word comes from the field
    ''' that matches S_종류, is uppercased, and has "외제" removed. Certain words are rewritten and
    ''' written back to the field and text box before the phonetic comparison.
    ''' </summary>
    Public Sub 단어검색시작하기(s_비교할내용 As String, ByRef B_검색결과 As Boolean,
            S_종류 As String)
        Dim s_찾을단어 As String = ""
        Select Case S_종류
            Case Is = "listbox_관제_지역선택"
                s_찾을단어 = _lastSearchText.Trim

            Case Is = "listbox_관제_출발지명"
                s_찾을단어 = S_대기콜_검색어_출발지명_20250629.Trim

            Case Is = "listbox_관제_기사명"
                s_찾을단어 = _callSearchText.Trim
        End Select
        ' Example: "외제bmw" becomes "BMW".
        s_찾을단어 = UCase(s_찾을단어).Replace("외제", "")
        ' Leaves without assigning B_검색결과, so the caller's earlier value stands.
        If s_찾을단어.Trim = "" Then
            Exit Sub

        End If

        Dim s_비교대상 As String


        Select Case S_종류

            Case "listbox_관제_출발지명"
                ' A matching keyword, such as "일원", is replaced by a fuller phrase. That phrase is
                ' then stored back in the field and the filter box, and it becomes the word that
                ' is matched.
                Select Case s_찾을단어
                    Case "일원"
                        s_찾을단어 = "강동구 일원을 찾는중"
                        S_대기콜_검색어_출발지명_20250629 = s_찾을단어
                        get_FilterTextBox().Text = s_찾을단어
                    Case "제천"
                        s_찾을단어 = "충북 제천시를 찾는중"
                        S_대기콜_검색어_출발지명_20250629 = s_찾을단어
                        get_FilterTextBox().Text = s_찾을단어


                    Case "대구"
                        s_찾을단어 = "대구 관련 지역을 찾는중"
                        S_대기콜_검색어_출발지명_20250629 = s_찾을단어
                        get_FilterTextBox().Text = s_찾을단어

                    Case "구미"
                        s_찾을단어 = "경북 구미시를 찾는중"
                        S_대기콜_검색어_출발지명_20250629 = s_찾을단어
                        get_FilterTextBox().Text = s_찾을단어


                End Select

                ' A resource-string fragment is removed from the candidate, and both sides are
                ' uppercased, so the comparison ignores letter case.
                s_비교대상 = UCase(s_비교할내용.Replace(StringTable.StringTable.GetResourceString(472242), ""))
                Dim i_1 As Integer = 1
                If PhoneticMatching.PhoneticMatcher.MatchesPhonetically(s_비교대상, s_찾을단어, i_1) = True Then
                    B_검색결과 = True
                Else
                    B_검색결과 = False
                End If
            Case "listbox_관제_기사명"
                ' Rewrites for this kind go into the 출발지명 field and the filter box, not into
                ' _callSearchText.
                Select Case s_찾을단어
                    Case StringTable.StringTable.GetResourceString(472256)
                        s_찾을단어 = StringTable.StringTable.GetResourceString(472262)
                        S_대기콜_검색어_출발지명_20250629 = s_찾을단어
                        get_FilterTextBox().Text = s_찾을단어

                    Case StringTable.StringTable.GetResourceString(472270)
                        s_찾을단어 = StringTable.StringTable.GetResourceString(472276)
                        S_대기콜_검색어_출발지명_20250629 = s_찾을단어
                        get_FilterTextBox().Text = s_찾을단어

                    Case StringTable.StringTable.GetResourceString(472284)
                        s_찾을단어 = StringTable.StringTable.GetResourceString(472290)
                        S_대기콜_검색어_출발지명_20250629 = s_찾을단어
                        get_FilterTextBox().Text = s_찾을단어

                    Case StringTable.StringTable.GetResourceString(472298)
                        s_찾을단어 = StringTable.StringTable.GetResourceString(472304)
                        S_대기콜_검색어_출발지명_20250629 = s_찾을단어
                        get_FilterTextBox().Text = s_찾을단어
                End Select

                s_비교대상 = UCase(s_비교할내용.Replace(StringTable.StringTable.GetResourceString(472312), ""))
                Dim i_1 As Integer = 1
                If PhoneticMatching.PhoneticMatcher.MatchesPhonetically(s_비교대상, s_찾을단어, i_1) = True Then
                    B_검색결과 = True
                Else

                    B_검색결과 = False

                End If


            ' The kind for this case is itself a resource string. Its rewrites go to
            ' _callSearchText and the number box.
            Case StringTable.StringTable.GetResourceString(472318)
                Select Case s_찾을단어
                    Case StringTable.StringTable.GetResourceString(472328)
                        s_찾을단어 = StringTable.StringTable.GetResourceString(472334)
                        _callSearchText = s_찾을단어
                        get_NumberTextBox().Text = s_찾을단어

                    Case StringTable.StringTable.GetResourceString(472342)
                        s_찾을단어 = StringTable.StringTable.GetResourceString(472348)
                        _callSearchText = s_찾을단어
                        get_NumberTextBox().Text = s_찾을단어

                    Case StringTable.StringTable.GetResourceString(472356)
                        s_찾을단어 = StringTable.StringTable.GetResourceString(472362)
                        _callSearchText = s_찾을단어
                        get_NumberTextBox().Text = s_찾을단어

                    Case StringTable.StringTable.GetResourceString(472370)
                        s_찾을단어 = StringTable.StringTable.GetResourceString(472376)
                        _callSearchText = s_찾을단어
                        get_NumberTextBox().Text = s_찾을단어

                End Select

                s_비교대상 = UCase(s_비교할내용.Replace(StringTable.StringTable.GetResourceString(472384), ""))
                Dim i_1 As Integer = 1
                If PhoneticMatching.PhoneticMatcher.MatchesPhonetically(s_비교대상, s_찾을단어, i_1) = True Then
                    B_검색결과 = True
                Else

                    B_검색결과 = False

                End If

        End Select


    End Sub


    Private Sub OnStatusBarTick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Empties the filter box and reloads the waiting calls with no filter.
    ''' </summary>
    Private Sub OnClearDriverSearchClick(sender As Object, e As EventArgs)
        get_FilterTextBox().Text = ""
        관제_대기콜_읽어그리드에_넣기_20250626("", "")
    End Sub

    ''' <summary>
    ''' Empties the number box and reloads the waiting calls with no filter.
    ''' </summary>
    Private Sub OnClearPhoneSearchClick(sender As Object, e As EventArgs)
        get_NumberTextBox().Text = ""
        관제_대기콜_읽어그리드에_넣기_20250626("", "")
    End Sub

    Private Sub OnCallGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub


    ''' <summary>
    ''' The detail panel is hidden only after 관제콜설정_저장하기 returns.
    ''' </summary>
    Private Sub OnSaveSettingsClick(sender As Object, e As EventArgs)

        관제콜설정_저장하기()
        GetDetailPanel().Visible = False
    End Sub

End Class
End Namespace
