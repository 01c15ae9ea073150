' Form code for delivery-area settings built around embedded WebBrowser map pages. It converts
' coordinate text to and from a fixed 25-character form, tests whether a point lies inside a zone
' outline by counting edge crossings, and finds an outline's bounding-box center. It also drives
' the map page through named script functions, saves settings with two SQL batches and publishes a
' delivery-block flag over MQTT. NavigateAndWait and OnBrowserDocumentCompleted share the _browser
' and _documentLoaded fields. The load and initialize handlers call the data-loading routines in a
' fixed order.
Namespace ZENNENO
Partial Public Class frm_0_설정_상점_배달불가설정_거리요금제설정2020
    Inherits System.Windows.Forms.Form

#Region "변수선언"

    ''' <summary>
    ''' Set to True in InitializeForm, after the tab pages are removed and before the delivery-area
    ''' data is first loaded.
    ''' </summary>
    Private _isInitialized As Boolean

#End Region

#Region "함수및 프로시져"




#End Region


#Region "배달가능행정동 설정2020"

    ''' <summary>
    ''' Builds a fixed 25-character value from "front:back" text. Front is cut to 5 characters and
    ''' left-padded with zeros. Back is cut to 20 characters and right-padded with dots. Example:
    ''' "37:5665" gives "00037" followed by "5665" and 16 dots. Empty or Nothing input returns "",
    ''' and text with no colon is returned unchanged.
    ''' </summary>
    Public Function MAPCoordinate520(ByVal sCoordinate As Object) As Object
        '5m 20m로 변환한다.
        Dim nPos As Integer
        Dim sBack As String
        Dim sFront As String

        If "" & sCoordinate = "" Then
            MAPCoordinate520 = ""
            Exit Function
        End If

        nPos% = InStr(sCoordinate, ":")
        If nPos% < 1 Then
            MAPCoordinate520 = sCoordinate
            Exit Function
        End If

        sFront$ = Mid(sCoordinate, 1, nPos% - 1)
        sBack$ = Mid(sCoordinate, nPos% + 1)

        If Len(sFront$) > 5 Then sFront$ = Mid(sFront$, 1, 5)
        If Len(sBack$) > 20 Then sBack$ = Mid(sBack$, 1, 20)

        Dim sTemp As String

        sTemp$ = "00000" & sFront$
        ' Mid is 1-based, so starting at Length-4 keeps the last 5 characters: "0000037" (length
        ' 7) starts at 3 and gives "00037".
        sFront$ = Mid(sTemp$, sTemp$.Length - 4)

        sTemp$ = sBack$ & "...................."
        sBack$ = Mid(sTemp$, 1, 20)

        MAPCoordinate520 = sFront$ & sBack$
    End Function
    ''' <summary>
    ''' Only a value of exactly 25 characters is split. Other lengths are returned as text
    ''' unchanged. Leading zeros are stripped from the first 5 characters, and an all-zero front
    ''' becomes "0". Trailing "0" characters, not dots, are stripped from the last 20, keeping at
    ''' least one. Example: "00037" + "5665" + sixteen zeros gives "37:5665".
    ''' </summary>
    Public Function MAPNormalizeCoordinates(ByVal sCoordinate520 As Object) As Object

        Dim lastValue, Values

        If Len("" & sCoordinate520) <> 25 Then
            MAPNormalizeCoordinates = "" & sCoordinate520

            Exit Function
        End If

        lastValue = Mid$(sCoordinate520, 1, 5)
        Values = Mid$(sCoordinate520, 6, 20)

        Do While Mid$(lastValue, 1, 1) = "0"
            lastValue = Mid$(lastValue, 2)
        Loop

        If lastValue = "" Then lastValue = "0"
        Do While Len(Values) > 1 And Mid$(Values, Len(Values), 1) = "0"
            Values = Mid$(Values, 1, Len(Values) - 1)
        Loop
        MAPNormalizeCoordinates = lastValue & ":" & Values
    End Function


    '*******************************
    ' 지도에 관련된 서브루틴
    ' WebBrowser 사용관련 작업
    '*******************************

    Private Sub OnPlaceholderClick(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' The three loaders run in this order. The copy step sits between reading the delivery areas
    ''' and reading the stores.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs)
        배달가능동_읽어오기()
        동검색_내용복사하기()
        대리점_상점읽기()
    End Sub

    ' 좌표 체크
    Private Function ParseDoubleOrZero([String] As String) As Double
        ' Any conversion failure yields 0, so a real 0 and unparseable text cannot be told apart
        ' by callers. Parsing uses the invariant culture, so "." is the decimal mark whatever the
        ' machine locale.
        Dim value As Double
        Try
            value = Convert.ToDouble([String], Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            value = 0
        End Try

        Return value
    End Function

    ''' <summary>
    ''' Tests segment A-B against segment C-D with cross products and no division. D is (B-A)×(D-C).
    ''' r1/D is the position along C-D and S1/D the position along A-B, and both must lie in 0..1.
    ''' Comparing signs against bIsGreater handles a negative D without dividing. Example: A(0,0)
    ''' B(2,2) C(0,2) D(2,0) gives D=-8 and r1=S1=-4, i.e. 0.5 on each, so True.
    ''' </summary>
    Private Function SegmentsIntersect(aX As Double, aY As Double, bX As Double, bY As Double, cX As Double, cY As Double, dX As Double, _
    dY As Double) As Boolean
        '직선 교차점 계산

        Dim D As Double

        Dim bIsGreater As Boolean
        Dim r, S As Double

        Dim r1 As Double
        Dim S1 As Double

        '분기 평행 체크
        D = (bX - aX) * (dY - cY) - (dX - cX) * (bY - aY)
        If D = 0 Then
            Return False
        Else
            If D > 0 Then
                bIsGreater = True
            Else
                bIsGreater = False
            End If
        End If

        '분기 범위 체크
        r = aX - cX
        S = aY - cY

        r1 = ((bX - aX) * S - (bY - aY) * r)
        If (r1 < 0) = bIsGreater Then Return False

        S1 = ((dX - cX) * S - (dY - cY) * r)
        If (S1 < 0) = bIsGreater Then Return False

        '거리 체크
        If (r1 > D) = bIsGreater Or (S1 > D) = bIsGreater Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Even-odd test: counts how many outline edges the segment from the fixed point (30,120) to
    ''' the test point crosses, and an odd count means inside. The result is only meaningful when
    ''' (30,120) itself lies outside the outline. Note that the value from ssx becomes the first
    ''' coordinate, passed as sY.
    ''' </summary>
    Private Function IsPointInsideZone(ssx$, ssy$, cellstr$) As Boolean
        Dim nCrossCnt As Integer

        Dim sX As Double
        Dim sY As Double

        Dim tmpA$
        Dim tmpB$
        Dim tmpaX$
        Dim tmpbx$

        Dim count As Integer

        nCrossCnt% = 0

        ' A 25-character value, the length MAPCoordinate520 produces, goes through
        ' ParseCoordinateText before parsing, and any other text is parsed directly.
        If Len(ssx) = 25 Then
            sY = ParseDoubleOrZero(CStr(ScriptTools.Helpers.ParseCoordinateText(ssx)))
        Else
            sY = ParseDoubleOrZero(ssx)
        End If

        If Len(ssy) = 25 Then
            sX = ParseDoubleOrZero(CStr(ScriptTools.Helpers.ParseCoordinateText(ssy)))
        Else
            sX = ParseDoubleOrZero(ssy)
        End If

        tmpA$ = ""
        tmpbx$ = ""
        tmpB$ = ""
        tmpaX$ = ""

        tmpA$ = CStr(ScriptTools.Helpers.ExtractBetween(cellstr$, "a"))
        tmpbx$ = CStr(ScriptTools.Helpers.ExtractBetween(cellstr$, "bx"))
        ' Without a first vertex the function exits with the default False.
        If tmpA$.Equals("") Then
            Exit Function
        End If

        count = 2

        ' Vertex 1 comes from keys "a"/"bx", and vertex n from "bn"/"axn" for n from 2. Each pass
        ' tests the edge from the previous vertex to the current one. No edge is added from the
        ' last vertex back to the first, so the outline closes only if its data repeats the first
        ' vertex. The loop stops at the first missing "bn" or after 100000 vertices.
        Do
            tmpB$ = CStr(ScriptTools.Helpers.ExtractBetween(cellstr$, "b" & CStr(count)))
            tmpaX$ = CStr(ScriptTools.Helpers.ExtractBetween(cellstr$, "ax" & CStr(count)))

            If tmpB$.Equals("") Then
                Exit Do
            End If
            If Not SegmentsIntersect(30, 120, sY, sX, ParseDoubleOrZero(tmpA$), ParseDoubleOrZero(tmpbx$), ParseDoubleOrZero(tmpB$), ParseDoubleOrZero(tmpaX$)) Then

            Else
                nCrossCnt% = nCrossCnt% + 1
            End If
            tmpA$ = tmpB$
            tmpbx$ = tmpaX$

            count = count + 1
        Loop While count <= 100000

        If nCrossCnt% Mod 2 = 0 Then
            Return False
        Else
            Return True
        End If
    End Function


    ''' <summary>
    ''' These wrappers call a script function by name in the page already loaded, for example by
    ''' NavigateAndWait. If no document is loaded, browser.Document is Nothing and the call throws.
    ''' </summary>
    Private Sub InvokeScriptPrimary(browser As WebBrowser)
        ' 지도 크기 조정하자~
        browser.Document.InvokeScript("setSizeMap")
    End Sub

    Private Sub InvokeScriptSecondary(browser As WebBrowser)
        ' 지도 빈화면 클릭 이벤트
        browser.Document.InvokeScript("setClickMap")
    End Sub

    Private Sub InvokeScriptTertiary(browser As WebBrowser)
        ' 지도 정보창 및 마커 초기화!!!
        browser.Document.InvokeScript("resetMapInfo")
    End Sub


    ''' <summary>
    ''' Builds one script argument such as key([..],'#00EEEE'). The color is rebuilt from R, G and B
    ''' only, so alpha is dropped and ToHtml gives a hex form.
    ''' </summary>
    Private Sub ShowColoredMessage(browser As WebBrowser, _sKey$, mArray$, fillColor As Color)
        ' 문자열 삽입
        _sKey$ = _sKey$ & "(" & mArray$ & ",'"
        _sKey$ = _sKey$ & ColorTranslator.ToHtml(Color.FromArgb(CInt(fillColor.R), CInt(fillColor.G), CInt(fillColor.B))) & "')"

        browser.Document.InvokeScript("setShapeMap", New [String]() {_sKey$})
    End Sub

    ''' <summary>
    ''' The argument order shifts here. mArray$ becomes the text before "(", and _sKeyword$ becomes
    ''' the value inside, with a fixed cyan color.
    ''' </summary>
    Private Sub ShowHighlightMessage(browser As WebBrowser, mArray$, _sKeyword$)
        ShowColoredMessage(browser, mArray$, _sKeyword$, Color.FromArgb(0, 238, 238))
    End Sub

    Private Sub NavigateAndWait(browser As WebBrowser, sUrl$)
        _browser = browser

        ' The flag is cleared before attaching the handler so a stale True cannot end the wait at
        ' once. It is cleared again at the end so the next call starts clean.
        _documentLoaded = False
        AddHandler _browser.DocumentCompleted, AddressOf OnBrowserDocumentCompleted
        _browser.Navigate(sUrl$)

        Dim cnt As Integer

        cnt = 0

        ' DoEvents pumps messages so DocumentCompleted can run on this thread. Other UI events can
        ' also run during the wait. 500 × 10 ms gives about 5 seconds, after which it returns as
        ' if loaded and the handler is detached.
        While (_documentLoaded = False)
            cnt = cnt + 1

            System.Threading.Thread.Sleep(10)
            Application.DoEvents()

            If cnt > 500 Then ' 5초 이상되면 리턴 -_-!
                Exit While
            End If
        End While

        ' Detaching here covers the timeout path. If the handler already detached itself, this
        ' RemoveHandler changes nothing.
        RemoveHandler _browser.DocumentCompleted, AddressOf OnBrowserDocumentCompleted

        _documentLoaded = False
    End Sub
    Private Sub OnBrowserDocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs)
        ' DocumentCompleted can fire once per frame, so only the browser's overall Complete state
        ' ends the wait.
        If _browser.ReadyState = WebBrowserReadyState.Complete Then
            _documentLoaded = True
            RemoveHandler _browser.DocumentCompleted, AddressOf OnBrowserDocumentCompleted
        End If
    End Sub


    ''' <summary>
    ''' Scans vertices "x1"/"y1", "x2"/"y2" and so on until an "xn" is missing, tracking min and max
    ''' per axis, and returns the box midpoint through ShortenAroundMarker. Example: x values 127.0
    ''' and 127.2 give 127.1. The outputs are set even when the result is False. False comes when
    ''' min+max of x is below 1, for example when there are no vertices.
    ''' </summary>
    Private Function TryGetCenter(ssx$, ByRef sax$, ByRef SAY$) As Boolean
        Dim nCrossCnt As Integer

        Dim nLeftX As Double
        Dim nRightX As Double
        Dim nLeftY As Double
        Dim nRightY As Double
        Dim curX As Double
        Dim curY As Double

        Dim tmpA$
        Dim tmpbx$

        Dim leftLine As String = ""
        Dim rightLine As String = ""
        Dim leftLine1 As String = ""
        Dim rightLine1 As String = ""
        Dim tmpbx1 As String = ""
        Dim tmpaX1 As String = ""
        Dim total_x As String = ""
        Dim total_y As String = ""

        Dim count As Integer

        nCrossCnt% = 0

        sax = ""
        SAY = ""

        '중심좌표 구하기
        nRightX = 0
        nLeftX = 0
        nRightY = 0
        nLeftY = 0
        count = 1
        Do
            tmpA$ = CStr(ScriptTools.Helpers.ExtractBetween(ssx, "x" & count))
            tmpbx$ = CStr(ScriptTools.Helpers.ExtractBetween(ssx, "y" & count))

            If tmpA$.Equals("") Then
                Exit Do
            End If

            curX = ParseDoubleOrZero(CStr(ScriptTools.Helpers.ParseCoordinateText(tmpA$)))
            curY = ParseDoubleOrZero(CStr(ScriptTools.Helpers.ParseCoordinateText(tmpbx$)))

            ' Zero doubles as the "not yet set" marker, so a vertex at exactly 0 is not kept
            ' reliably as min or max.
            If (curX < nRightX Or nRightX = 0) Then '최소값
                nRightX = curX
            End If

            If (nLeftX < curX Or nLeftX = 0) Then '최대값
                nLeftX = curX
            End If

            If (curY < nRightY Or nRightY = 0) Then '최소값
                nRightY = curY
            End If

            If (nLeftY < curY Or nLeftY = 0) Then '최대값
                nLeftY = curY
            End If

            count = count + 1
        Loop While count <= 100000

        sax = CStr(ScriptTools.Helpers.ShortenAroundMarker((nLeftX + nRightX) / 2))
        SAY = CStr(ScriptTools.Helpers.ShortenAroundMarker((nLeftY + nRightY) / 2))


        If nLeftX + nRightX < 1 Then
            Return False
        Else
            Return True
        End If
    End Function


    Private Sub OnAddressKeyUp(sender As Object, e As KeyEventArgs)
        ' IME composition, for example Korean input, reports key-ups as ProcessKey, and those are
        ' skipped so a half-composed syllable is not copied.
        If e.KeyCode = Keys.ProcessKey Then
            Return
        End If

        If e.KeyCode = Keys.ProcessKey Then
            Return
        End If

        _addressInput = SearchBox.Text
    End Sub

    ''' <summary>
    ''' Sends two SQL batches built from resource strings with the database name, login id, the
    ''' current time in a fixed format, _lastUpdateTicks and the selected tab index. A result of -1
    ''' from the first batch is treated as a network failure and shown to the user. The second batch
    ''' runs either way, and its result does not change what happens.
    ''' </summary>
    Public Sub 설정내용_저장하기_20240924()
        Dim sSql$

        Dim dbo_time$
        Dim sSql2$

        sSql$ = ""
        dbo_time$ = Format(Now, "yyyy-MM-dd HH:mm:ss")

        sSql$ = StringTable.StringTable.GetResourceString(915102) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(915176)
        sSql$ = sSql$ + StringTable.StringTable.GetResourceString(915190) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(915214)
        sSql$ = sSql$ + StringTable.StringTable.GetResourceString(915228) & dbo_time$ & AppGlobals.GlobalState.DatabaseName & AppGlobals.GlobalState.LoginId & StringTable.StringTable.GetResourceString(915250)
        sSql$ = sSql$ + StringTable.StringTable.GetResourceString(915262) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(915298) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(915328)

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(sSql$) <> -1 Then

        Else
            MsgBox("네트웍 상태가 불안 정 합니다.[3102]", MsgBoxStyle.Critical)
        End If

        sSql2$ = ""
        sSql2$ = sSql2$ & StringTable.StringTable.GetResourceString(915376)
        sSql2$ = sSql2$ & StringTable.StringTable.GetResourceString(915426)
        sSql2$ = sSql2$ & StringTable.StringTable.GetResourceString(915558) & _lastUpdateTicks & StringTable.StringTable.GetResourceString(915578) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(915588) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(915600) & SettingsTabs.SelectedIndex & StringTable.StringTable.GetResourceString(915660)
        sSql2$ = sSql2$ & StringTable.StringTable.GetResourceString(915704)
        sSql2$ = sSql2$ & StringTable.StringTable.GetResourceString(915768) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(915796) & SettingsTabs.SelectedIndex & StringTable.StringTable.GetResourceString(915830)
        sSql2$ = sSql2$ & StringTable.StringTable.GetResourceString(915838) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(915868)


        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(sSql2$) <> -1 Then
            Exit Sub
        End If

    End Sub

    Private Sub InitializeForm(sender As Object, e As EventArgs)

        CoInternetSetFeatureEnabled(FlagDefaultMask, 2, True)

        ' Each browser gets its own ScriptInterface so page scripts can call back into the
        ' application through window.external.
        PreviewBrowser.ObjectForScripting = New ScriptInterface()
        ReportBrowser.ObjectForScripting = New ScriptInterface()
        HelpBrowser.ObjectForScripting = New ScriptInterface()

        SettingsTabs.SelectedIndex = 0

        Dim sSid$
        Dim sid$
        Dim sx$, sy$

        ' The store position is fetched only when either GPS value is empty. It uses the first
        ' entry of the comma-separated SidList, and an empty list still yields one "" entry, so
        ' spl(0) exists. The position is then written to the [system] table, and the update result
        ' is not acted on.
        If AppGlobals.GlobalState.GpsY = "" Or AppGlobals.GlobalState.GpsX = "" Then
            sid$ = Trim(AppGlobals.GlobalState.SidList)

            sSid$ = ""
            sx$ = ""
            sy$ = ""

            Dim spl() As String = sid$.Split(New Char() {","c})
            sSid$ = spl(0)

            App.Configuration.RecordLoader.ParseResponseFields(sx$, sy$, sSid$, 0) ' 가게 화면에서 가져와서 변환
            AppGlobals.GlobalState.GpsX = sx$
            AppGlobals.GlobalState.GpsY = sy$

            AppGlobals.GlobalState.SqlText = "Update [system] set "
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "sx = '" & AppGlobals.GlobalState.GpsX & "', "
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "sy = '" & AppGlobals.GlobalState.GpsY & "',"
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "Prov_charge_floor = '" & AppGlobals.GlobalState.DatabaseName & "'" '도당회비 상한
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then

            Else

            End If

        End If

        ' The tab pages are removed by key before the loaders run, so those tabs never show for
        ' this form.
        SettingsTabs.Controls.Remove(SettingsTabs.TabPages("tp0_3")) '영역설정
        SettingsTabs.Controls.Remove(SettingsTabs.TabPages("tp0_2")) '배달불가
        _isInitialized = True
        배달가능동_읽어오기()

        상점그룹읽기()
        대리점_상점읽기()

        Application.DoEvents()
        ' The flag is set last, after pending messages have been processed by DoEvents.
        _isGpsChanged = True
    End Sub


    '****************************** 배달가능행정동 설정 ****************************************


#End Region


    '20240316_배달대행사 설정
    Public Sub 배달불가_설정PUSH()
        ' push message 배달불가
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim msconnection As SqlClient.SqlConnection
        Dim dbo_time$
        Dim push$
        Dim topic$
        Dim push_yn$

        msconnection = New SqlClient.SqlConnection
        ' Resume Next means any error below is skipped silently and the publish is still
        ' attempted.
        On Error Resume Next
        '배달불가
        dbo_time$ = CStr(Now)
        ' Str puts a leading space before non-negative numbers, and Trim removes it. For example,
        ' flag 1 gives topic "dlvybl/1" and payload {"push":"dlvybl1","ptime":"..."}.
        push_yn$ = Trim(Str(AppGlobals.GlobalState.DeliveryBlockFlag))

        Dim aa% = 0
        ' Waits up to about 6 seconds, six one-second sleeps, for the MQTT link and then publishes
        ' whether or not it connected.
        Do
            If Mqtt.Bridge.MqttService.IsConnected_deliveryalarm() = True Then
                Exit Do
            End If
            System.Threading.Thread.Sleep(1000)
            aa% = aa% + 1
        Loop While aa% <= 5

        topic$ = "dlvybl/" & push_yn$

        ' ptime uses CStr(Now), so its format follows the current culture, unlike the fixed format
        ' in the save method.
        push$ = "{" & """push""" & ":" & """dlvybl" & push_yn$ & """" & "," & """ptime""" & ":" & """" & dbo_time$ & """}"

        Mqtt.Bridge.MqttService.Publish(topic$, push$)

    End Sub


End Class
End Namespace
