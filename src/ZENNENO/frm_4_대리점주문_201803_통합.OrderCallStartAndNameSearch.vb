' Starts this dealer order form and runs its direct address search and reset. 주문호출_시작 loads
' records, fills the label arrays from the string table, locks the delay options, builds the menu
' button array and prepares the map while the form is hidden. 직접검색_명칭검색_결과표시하기_20230915 turns the
' entered address into coordinates through one lookup string, computes distance and draws the map
' and fee result. OnResetClicked clears that search state and unlocks the note box for another
' search. The fields below are cleared and set by the search.
Imports System.Data.OleDb
Imports CefSharp
Imports System.Security.Permissions
Imports System.Security
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True only when the lookup gave both coordinates, and passed to CalculateDistance; set
    ''' False when it did not.
    ''' </summary>
    Private _distanceMode As Boolean
    ''' <summary>
    ''' Cleared at the start of each search, then copied from 지역구분 and shown in the status label.
    ''' </summary>
    Private 효력발생지역이름 As String
    Private 지역구분 As String

    ''' <summary>
    ''' Layout is suspended and the form hidden while controls are rebuilt; the form is shown and
    ''' layout resumed only near the end, and address search data is loaded after it is visible.
    ''' </summary>
    Public Sub 주문호출_시작()

        Call App.Configuration.RecordLoader.LoadFirstSegment()

        Me.SuspendLayout()
        Me.Cursor = Cursors.WaitCursor

        GetMainTabControl().SelectedIndex = 0

        Dim pagename As String = ""

        Dim scrSize As Rectangle

        ' With no company selection pagename stays empty, so the title ends with the database name
        ' and its following resource text.
        If GlobalState.G_회사선택값 Then
            pagename = StringTable.StringTable.GetResourceString(1129710) + GlobalState.화면표시이름1 + StringTable.StringTable.GetResourceString(1129720)
        Else
            pagename = ""
        End If


        ' When 화면표시2 equals this resource string the window title is left as it was.
        If GlobalState.화면표시2 = StringTable.StringTable.GetResourceString(1129726) Then
        Else
            Me.Text = StringTable.StringTable.GetResourceString(1129742) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(1129770) + pagename
        End If

        '----------------------------------------------------------------------------------------------------------

        _categoryLabels(0) = StringTable.StringTable.GetResourceString(1129778)
        _categoryLabels(1) = StringTable.StringTable.GetResourceString(1129786)
        _categoryLabels(2) = StringTable.StringTable.GetResourceString(1129794)
        _categoryLabels(3) = StringTable.StringTable.GetResourceString(1129806)

        ' InitialConsonants and _koreanGroupLabels are filled from index 1 to 16; index 0 is not
        ' set here.
        InitialConsonants(1) = StringTable.StringTable.GetResourceString(1129818)
        InitialConsonants(2) = StringTable.StringTable.GetResourceString(1129824)
        InitialConsonants(3) = StringTable.StringTable.GetResourceString(1129830)
        InitialConsonants(4) = StringTable.StringTable.GetResourceString(1129836)
        InitialConsonants(5) = StringTable.StringTable.GetResourceString(1129842)
        InitialConsonants(6) = StringTable.StringTable.GetResourceString(1129848)
        InitialConsonants(7) = StringTable.StringTable.GetResourceString(1129854)
        InitialConsonants(8) = StringTable.StringTable.GetResourceString(1129860)
        InitialConsonants(9) = StringTable.StringTable.GetResourceString(1129866)
        InitialConsonants(10) = StringTable.StringTable.GetResourceString(1129872)
        InitialConsonants(11) = StringTable.StringTable.GetResourceString(1129878)
        InitialConsonants(12) = StringTable.StringTable.GetResourceString(1129884)
        InitialConsonants(13) = StringTable.StringTable.GetResourceString(1129890)
        InitialConsonants(14) = StringTable.StringTable.GetResourceString(1129896)
        InitialConsonants(15) = StringTable.StringTable.GetResourceString(1129902)
        InitialConsonants(16) = StringTable.StringTable.GetResourceString(1129908)

        _koreanGroupLabels(1) = StringTable.StringTable.GetResourceString(1129918)
        _koreanGroupLabels(2) = StringTable.StringTable.GetResourceString(1129924)
        _koreanGroupLabels(3) = StringTable.StringTable.GetResourceString(1129930)
        _koreanGroupLabels(4) = StringTable.StringTable.GetResourceString(1129936)
        _koreanGroupLabels(5) = StringTable.StringTable.GetResourceString(1129942)
        _koreanGroupLabels(6) = StringTable.StringTable.GetResourceString(1129948)
        _koreanGroupLabels(7) = StringTable.StringTable.GetResourceString(1129954)
        _koreanGroupLabels(8) = StringTable.StringTable.GetResourceString(1129960)
        _koreanGroupLabels(9) = StringTable.StringTable.GetResourceString(1129966)
        _koreanGroupLabels(10) = StringTable.StringTable.GetResourceString(1129972)
        _koreanGroupLabels(11) = StringTable.StringTable.GetResourceString(1129978)
        _koreanGroupLabels(12) = StringTable.StringTable.GetResourceString(1129984)
        _koreanGroupLabels(13) = StringTable.StringTable.GetResourceString(1129990)
        _koreanGroupLabels(14) = StringTable.StringTable.GetResourceString(1129996)
        _koreanGroupLabels(15) = StringTable.StringTable.GetResourceString(1130002)
        _koreanGroupLabels(16) = StringTable.StringTable.GetResourceString(1130008)

        Call StatusMonitor.StatusProbe.Start()

        ' The main panel and every delay option start disabled.
        GetMainPanel().Enabled = False
        GetDelayImmediateRadio().Enabled = False
        GetDelay10Radio().Enabled = False
        GetDelay5Radio().Enabled = False
        GetDelay15Radio().Enabled = False
        GetDelay20Radio().Enabled = False
        GetDelay25Radio().Enabled = False
        GetDelay30Radio().Enabled = False
        GetDelay40Radio().Enabled = False
        GetDelay50Radio().Enabled = False

        GetCloseButton3().Text = StringTable.StringTable.GetResourceString(1130018)
        GetPrintButton2().Text = StringTable.StringTable.GetResourceString(1130034)

        scrSize = Screen.PrimaryScreen.Bounds
        Dim 스크린_넓이 As Integer = scrSize.Width

        Me.Hide()

        '----------------------------------------------------------------------------------------------------------

        _menuButtons = New Button(38) {GetDealerButton04(), GetDealerButton01(), GetDealerButton02(), GetDealerButton03(), GetRefreshButton(), GetDealerButton05(), GetExitButton2(), GetConfirmButton(), GetCancelButton2(), GetExportButton2(), GetDealerButton10(), GetDealerButton11(), GetDealerButton12(), GetDealerButton13(), GetDealerButton14(), GetDealerButton15(), GetDealerButton16(), GetDealerButton17(), GetDealerButton18(), GetDealerButton19(), GetDealerButton20(), GetDealerButton21(), GetDealerButton22(), GetDealerButton07(), GetDealerButton25(), GetDealerButton09(), GetAddButton2(), GetDeleteButton(), GetDealerButton23(), GetDealerButton24(), GetDealerButton27(), GetDealerButton28(), GetDealerButton26(), GetDealerButton30(), GetDealerButton29(), GetPrintButton(), GetExportButton(), GetResetButton(), GetCancelButton()}

        ' Turns on the browser feature whose id is in OilButtonIndex; flag 2 applies it to the
        ' whole process.
        CoInternetSetFeatureEnabled(OilButtonIndex, 2, True)

        ' Both browsers get a ScriptInterface, so scripts in their pages can call back into .NET.
        GetPreviewBrowser2().ObjectForScripting = New ScriptInterface()
        PreviewBrowser().ObjectForScripting = New ScriptInterface()

        GetMainTabControl().SelectedIndex = 0

        ' Button positions are reset before the companies are read, and _agencyCode is cleared
        ' only after 업체읽어오기 has run.
        Call 초기_모든_버턴_위치초기화()

        GetSearchBox().Text = ""

        Call 업체읽어오기()
        _agencyCode = ""

        Call 호출버턴_초기화하기()

        ' Set to 1 just above the map setup, so the dealer check below passes unless 초기지도그리기준비
        ' changes it.
        GlobalState.현재대리점선택버턴값 = 1
        GetMainTabControl().Visible = True
        GetMainTabControl().BringToFront()

        GetButtonPanel().Visible = True

        OrderPanel().Visible = True
        OrderPanel().BringToFront()

        ' Both stored values must be non-empty; 주소엑스값 becomes the map latitude and 주소클릭값 the
        ' longitude.
        If GlobalState.주소클릭값 <> "" And GlobalState.주소엑스값 <> "" Then

            _mapLatitude = GlobalState.주소엑스값
            _mapLongitude = GlobalState.주소클릭값

            Call 초기지도그리기준비()

            If GlobalState.현재대리점선택버턴값 > 0 Then
                Call 대리점_지도_위치표시_프로그램초기_상점이선택되기전()
            End If

            IsMapInitialized = True
        Else
            ' Without stored coordinates the map is still prepared, but the order grid is shown
            ' and IsMapInitialized is left unset.
            Call 초기지도그리기준비()
            GetOrderGrid2().Visible = True
        End If

        Me.Show()
        Me.Cursor = Cursors.Default
        Me.ResumeLayout()

        Call 주소직접검색_2019_읽어오기()

    End Sub

    Public Sub 직접검색_명칭검색_결과표시하기_20230915()

        '직접검색

        Dim XUM As Integer = 0

        Dim Gusage As Boolean = False
        Dim Build_원본 As String

        Dim Jisatype_표시 As Boolean = False
        Dim BDM As Integer = -1

        Dim Before_AddressName As String

        지역구분 = ""
        JibunAddress = ""
        효력발생지역이름 = ""

        ' Uses the typed address, or the selected apartment name when no address was typed.
        Before_AddressName = GlobalState.입력주소값

        If Before_AddressName = "" Then
            Before_AddressName = GlobalState.선택아파트명칭
        End If

        ' Jibun-type dealers skip the search and go straight back to the default screen.
        If GlobalState.G_대리점_지번타운_번지_타입 = True Then
            Call 제일처음_기본화면설정하기20150515()
            Exit Sub
        End If

        BDM = 선택동_배달동여부_확인_별표_붙은경우여부(GlobalState.선택동이름)
        ' A non-negative result means the selected dong is deliverable; -1 resets the screen,
        ' shows a critical message and ends the search.
        If BDM >= 0 Then Gusage = True
        If Gusage = False Then
            Call 제일처음_기본화면설정하기20150515()
            MsgBox(StringTable.StringTable.GetResourceString(1130046), MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Keeps the dong name as selected, before the lookup below overwrites 선택동이름.
        Build_원본 = GlobalState.선택동이름

        Dim ADDR1, ADDR2, ADDR3, ADDR4 As String
        Dim qkrPostNo As String

        Jisatype_표시 = False

        Call 동이름_주소_번지구분하기()

        ' The search stops silently, with nothing drawn, when the note box is still empty after
        ' the dong and lot split.
        If GetNoteTextBox().Text = "" Then Exit Sub

        ADDR1 = ""
        ADDR2 = ""
        ADDR3 = ""

        ' One lookup returns all fields in a single string; ExtractValue pulls each by key and
        ' gives "" when a key is missing, so a failed lookup leaves ADDR1 and ADDR2 empty.
        qkrPostNo = ContentLookup.ContentFetcher.QkrPostNoReturn(Before_AddressName, "", "", "", "", "", "")
        ADDR1 = App.Configuration.RecordLoader.ExtractValue(qkrPostNo, StringTable.StringTable.GetResourceString(1130104), "")
        ADDR2 = App.Configuration.RecordLoader.ExtractValue(qkrPostNo, StringTable.StringTable.GetResourceString(1130138), "")
        지역구분 = App.Configuration.RecordLoader.ExtractValue(qkrPostNo, StringTable.StringTable.GetResourceString(1130172), "")
        JibunAddress = App.Configuration.RecordLoader.ExtractValue(qkrPostNo, StringTable.StringTable.GetResourceString(1130186), "")
        GlobalState.선택동이름 = App.Configuration.RecordLoader.ExtractValue(qkrPostNo, StringTable.StringTable.GetResourceString(1130198), "")

        효력발생지역이름 = 지역구분

        StatusLabel().Text = 효력발생지역이름

        Jisatype_표시 = False

        '----------------------------------------------------------------
        '최상위 검색 
        If ADDR1 <> "" And ADDR2 <> "" Then

            Latitude = MAPCoordinate520(ADDR1)
            Longitude = MAPCoordinate520(ADDR2)

            ' When Latitude does not start with the expected three-character prefix, the two
            ' values are taken to be reversed and swapped, with ADDR4 as the temporary.
            If Latitude.Substring(0, 3) <> StringTable.StringTable.GetResourceString(1130210) Then
                ADDR4 = Longitude
                Longitude = Latitude
                Latitude = ADDR4
            End If

            GetToolbarPanel().Visible = False
            If OrderPanel().Visible = True Then
                OrderPanel().Visible = False
            End If

            GetButtonPanel().Visible = True
            SummaryPanel().Visible = True
            SummaryPanel().BringToFront()
            GetCustomerGrid().Visible = False

            GetFooterPanel().Visible = False

            _distanceMode = True
            ' CalculateDistance fills _distanceText; Val of it becomes the map zoom, so text such
            ' as "3.5km" gives 3.5 and non-numeric text gives 0.
            Call CalculateDistance(_distanceMode)

            GlobalState.G_맵확대지도값 = Val(_distanceText)
            Call wwwmap지도위치정하기(0)
            GetPreviewBrowser2().Visible = True

            효력발생지역이름 = 지역구분
            StatusLabel().Text = 효력발생지역이름

            Call 해당상점예외지역_전체그리기()

            ' The order matters: the popup is drawn first, then the fee and delivery area check,
            ' then the status box, which reads ResultCount after the fee step.
            Call LayoutHelpers.BrowserScriptHelper.NavigateToPopup(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, Latitude, Longitude, _distanceText, True)
            Call 지도검색결과_요금_표시하기_20170413() '배달가능한지역이냐 알려준다. 
            Call LayoutHelpers.BrowserScriptHelper.ShowStatusBox(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, Latitude, Longitude, _distanceText, True, ResultCount)

            ' A cancel raised during drawing is consumed here and the start screen restored; the
            ' note box stays enabled and focus is not moved.
            If IsCancelRequested = True Then
                IsCancelRequested = False
                Call 초기화면버턴누른효과(0, 1)
                Exit Sub
            End If

            ' After a successful search the note box is locked until the reset clears it.
            GetNoteTextBox().Enabled = False
        Else

            ' Missing coordinates show a message, turn distance mode off and clear the note so the
            ' user can type again.
            MessageBox.Show(StringTable.StringTable.GetResourceString(1130220))
            _distanceMode = False
            GetNoteTextBox().Text = ""
        End If

        ' Focus moves to the unit number box after both a drawn map and a failed lookup, but not
        ' after the early exits.
        GetUnitNumberTextBox().Focus()


    End Sub

    ''' <summary>
    ''' Clears the direct search so a new address can be typed; it returns early when no dealer is
    ''' selected or when a search match has just been flagged.
    ''' </summary>
    Private Sub OnResetClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        _hasCustomerSelection = False

        ' With no dealer button selected only the dealer combo is disabled; nothing else is
        ' cleared.
        If GlobalState.현재대리점선택버턴값 = 0 Then
            GetDealerComboBox().Enabled = False
            Exit Sub
        End If

        ' A pending match flag is consumed once: this reset does nothing, and the next one clears
        ' the search.
        If IsSearchMatched = True Then
            IsSearchMatched = False
            Exit Sub
        End If

        _bankAccount = ""
        SearchMode = 0

        Call 초기화시_도착지_금액_목적지_변수정리()

        PreviewBrowser().Visible = False

        GetSuggestionList().Visible = False
        If GetContentPanel().Visible = True Then
            GetContentPanel().Visible = False
        End If

        ' Resetting the selected latitude to 0 marks that no destination is chosen.
        GlobalState.선택된위도 = 0

        GetNoteTextBox().Text = ""

        GetNoteTextBox().Enabled = True

        ' The note box ends up enabled on both branches.
        If GetDealerComboBox().Text = "" Or GetDealerComboBox().Text = StringTable.StringTable.GetResourceString(1130276) Then
        Else
            GetNoteTextBox().Enabled = True
        End If

        GetButton11().Visible = True
        GetOrderGrid2().Visible = False

        Call 지역선택버턴자동조절(40)

        GetNoteTextBox().Visible = True
        GetNoteTextBox().Text = ""

        ' Zoom and ResultCount go back to 0 so the next search starts from clean values.
        GlobalState.G_맵확대지도값 = 0
        ResultCount = 0

        RadioOptionE().Checked = True
        _isClosing = False

        Call 동선택_후_배달가능지역선택표시하기2015()

        GetCustomerGrid().ClearSelection()

    End Sub

End Class
End Namespace
