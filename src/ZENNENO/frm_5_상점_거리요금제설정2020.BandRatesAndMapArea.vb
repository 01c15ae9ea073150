' Partial form class that edits distance band rates and finds rates for map areas. 구간별요금읽어오기 loads
' comma-separated (from, to, rate) triples from _currentAreaKey into C100_구간별요금제SSPL.
' CopyValueToNextRow keeps each band's start equal to the previous band's end plus one. 지도영역요금구하기
' reads area rows from the database and returns the rate of the first area that IsPointInArea
' places the point inside; IsPointInArea counts edge crossings with SegmentsIntersect. The browser
' helpers run map scripts on a WebBrowser, and NavigateAndWait shares _mapBrowser and
' _documentLoaded with OnBrowserDocumentCompleted to block until a page has loaded.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits Form

    Private Sub OnRowSelectionChanged(sender As Object, e As DataGridViewCellEventArgs)
        ' The index is stored before 선택동기본내용읽기2021 runs, so the chosen row is recorded by the time
        ' that method is called.
        _selectedRowIndex = Me.RateGrid.CurrentRow.Index
        선택동기본내용읽기2021()
    End Sub


    ''' <summary>
    ''' Reads _currentAreaKey as a flat list in which every three items are from, to and rate. For
    ''' example, "0,5000,3000,5001,10000,4000" has 6 items, so RowCount = Int(6/3)+1 = 3. Rows 0 and
    ''' 1 are filled from the triples, and row 2 gets a start value of 10001.
    ''' </summary>
    Public Sub 구간별요금읽어오기()
        Dim ps각요금 As String = Trim(_currentAreaKey)
        Dim pn행번호 As Integer = 0
        Dim ps배열 As String = ""
        ' Errors from a trailing incomplete group (an item count that is not a multiple of 3) are
        ' skipped rather than raised.
        On Error Resume Next

        Dim i As Integer = 0
        Dim Array() As String = ps각요금.Split(",")
        Dim nCnt As Integer = Array.Length
        '하나의 거리별 운임은   거리,거리,요금이 3개가 한조로 되어 있음.
        If nCnt < 3 Then
            ' Fewer than three items also covers an empty key: splitting "" yields one element. In
            ' that case the grid is left with a single blank row.
            C100_구간별요금제SSPL.Rows.Clear()
            C100_구간별요금제SSPL.RowCount = 1
            Exit Sub
        End If
        ' One row is made for each complete triple, plus one spare row for the next band.
        C100_구간별요금제SSPL.RowCount = Int(nCnt / 3) + 1
        i = 0

        Dim nfrom As Long = 0
        Dim nTo As Long = 0
        Dim 거리 As Long = 0
        Dim j As Integer
        For j = 0 To nCnt - 1 Step 3
            nfrom = Val(Array(j))
            nTo = Val(Array(j + 1))
            거리 = Val(Array(j + 2))

            C100_구간별요금제SSPL.Columns(0).DefaultCellStyle.Format = "#,###"
            C100_구간별요금제SSPL.Columns(1).DefaultCellStyle.Format = "#,###"
            C100_구간별요금제SSPL.Columns(2).DefaultCellStyle.Format = "#,###"
            C100_구간별요금제SSPL.Rows(i).Cells(0).Value = nfrom
            C100_구간별요금제SSPL.Rows(i).Cells(1).Value = nTo
            C100_구간별요금제SSPL.Rows(i).Cells(2).Value = 거리
            i = i + 1
        Next j
        ' Seeds the spare row's start with the last band's end plus one, so a new band continues
        ' the range without a gap.
        C100_구간별요금제SSPL.Rows(i).Cells(0).Value = nTo + 1

    End Sub

    Private Sub ShowCriticalMessage(sender As Object, e As EventArgs)
        MsgBox(StringTable.StringTable.GetResourceString(1187010), MsgBoxStyle.Critical)
    End Sub

    Private Sub ClearCurrentCell(sender As Object, e As EventArgs)
        DongRateGrid.CurrentCell.Value = ""
    End Sub

    Private Sub OnGridCellPlaceholder(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' Header cells report index -1 and are ignored, and any button other than the right one exits.
    ''' The clicked cell is fetched through late-bound row and cell members and made current, so the
    ''' context menu acts on that cell. The menu then opens at the cursor, converted to grid
    ''' coordinates.
    ''' </summary>
    Private Sub OnGridCellRightClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim cell As DataGridViewCell
        Dim ptClient As Point
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then
        Else
            If Not (e.Button = MouseButtons.Right) Then
                Exit Sub
            End If
            Dim oRow As Object = CallByName(sender, StringTable.StringTable.GetResourceString(1187348), CallType.Get, e.RowIndex)
            cell = CType(CallByName(oRow, StringTable.StringTable.GetResourceString(1187360), CallType.Get, e.ColumnIndex), DataGridViewCell)
            DongRateGrid.CurrentCell = cell
            ptClient = DongRateGrid.PointToClient(Cursor.Position)
            GridContextMenu.Show(DongRateGrid, ptClient)
        End If
    End Sub

    Private Sub OnCloseClick(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub OnFormLoadPlaceholder(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnCurrentRowChanged(sender As Object, e As EventArgs)
        If DongRateGrid.CurrentRow Is Nothing Then Exit Sub
        ' Concatenating with "" turns a Nothing cell value into an empty string before it is
        ' trimmed.
        _pendingSortKey = Trim("" & DongRateGrid.CurrentRow.Cells(0).Value)
    End Sub

    ''' <summary>
    ''' Runs only while _isDirty is False, and only for edits in columns 1 or 2. It sets the next
    ''' row's start to this row's column 1 value plus one; for example, an end of 5000 gives a next
    ''' start of 5001. On the last row the next row does not exist, and the error is skipped by On
    ''' Error Resume Next.
    ''' </summary>
    Private Sub CopyValueToNextRow(sender As Object, e As DataGridViewCellEventArgs)
        On Error Resume Next
        If Not _isDirty Then
            If e.ColumnIndex = 2 Or e.ColumnIndex = 1 Then
                C100_구간별요금제SSPL.Rows(e.RowIndex + 1).Cells(0).Value = C100_구간별요금제SSPL.Rows(e.RowIndex).Cells(1).Value + 1
                ' Resets the current cell to the edited cell, so writing to the next row does not
                ' move the focus.
                C100_구간별요금제SSPL.CurrentCell = C100_구간별요금제SSPL.Rows(e.RowIndex).Cells(e.ColumnIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only after the user answers Yes. It zeroes one named column on every row except the
    ''' last; with a single row (nLast = 0) no row is touched. It then runs the display, setup and
    ''' reload methods in the order shown.
    ''' </summary>
    Private Sub ResetAllRates(sender As Object, e As EventArgs)
        Dim nLast As Integer
        Dim i As Integer
        If MsgBox(StringTable.StringTable.GetResourceString(1187374), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        _isAddMode = False
        nLast = 0
        nLast = DongRateGrid.RowCount - 1
        If nLast > 0 Then
            For i = 0 To nLast - 1
                DongRateGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1187452)).Value = 0
            Next i
        End If
        동이름표시정리하기()
        설정하기OLD_거리요금제설정_방식()
        설정하기(0)
        기본내용읽기()
    End Sub

    ''' <summary>
    ''' Converts "left&lt;separator&gt;right" into a fixed-width form. The left part keeps at most 5
    ''' characters and is right-aligned by prefixing a pad string and keeping the last five. The
    ''' right part keeps at most 20 characters and is padded on its right, then cut to 20. Empty or
    ''' Nothing input returns "", and input without the separator is returned as it is.
    ''' </summary>
    Public Function MAPCoordinate520(sCoordinate As Object) As Object
        Dim nPos As Integer
        Dim sRight As String
        Dim sLeft As String
        Dim sPadded As String
        If "" & sCoordinate = "" Then Return ""
        nPos = InStr(CStr(sCoordinate), StringTable.StringTable.GetResourceString(1187468))
        If nPos < 1 Then Return sCoordinate
        sLeft = Mid(CStr(sCoordinate), 1, nPos - 1)
        sRight = Mid(CStr(sCoordinate), nPos + 1)
        If Len(sLeft) > 5 Then sLeft = Mid(sLeft, 1, 5)
        If Len(sRight) > 20 Then sRight = Mid(sRight, 1, 20)
        sPadded = StringTable.StringTable.GetResourceString(1187474) & sLeft
        ' Mid from Length-4 returns the last five characters. For example, a left part of "127"
        ' ends up at the right end of the 5-character slot.
        sLeft = Mid(sPadded, sPadded.Length - 4)
        sPadded = sRight & StringTable.StringTable.GetResourceString(1187488)
        sRight = Mid(sPadded, 1, 20)
        Return sLeft & sRight
    End Function

    ''' <summary>
    ''' Reverses MAPCoordinate520, but only for 25-character input; any other length is returned as
    ''' a string unchanged. The first 5 characters lose their leading pad characters, and the last
    ''' 20 lose their trailing ones.
    ''' </summary>
    Public Function MAPNormalizeCoordinates(sCoordinate520 As Object) As Object
        Dim sRight As Object
        Dim sLeft As Object
        If Not Len("" & sCoordinate520) = 25 Then Return "" & sCoordinate520
        sLeft = Mid(CStr(sCoordinate520), 1, 5)
        sRight = Mid(CStr(sCoordinate520), 6, 20)
        Do While Mid(CStr(sLeft), 1, 1) = StringTable.StringTable.GetResourceString(1187532)
            sLeft = Mid(CStr(sLeft), 2)
        Loop
        ' A left part made only of pad characters would otherwise end up empty, so a default
        ' string is used in its place.
        If sLeft = "" Then sLeft = StringTable.StringTable.GetResourceString(1187538)
        ' The Len > 1 check keeps at least one character on the right part.
        Do While Len(sRight) > 1 And Mid(CStr(sRight), Len(sRight), 1) = StringTable.StringTable.GetResourceString(1187544)
            sRight = Mid(CStr(sRight), 1, Len(sRight) - 1)
        Loop
        Return sLeft & StringTable.StringTable.GetResourceString(1187550) & sRight
    End Function

    Private Sub OnSpacerLoadA(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnSpacerLoadB(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Runs a single lookup with fixed values from the string table. Because the lookup returns ""
    ''' both on no match and on error, the first message covers both cases.
    ''' </summary>
    Private Sub TestAreaRateLookup(sender As Object, e As EventArgs)
        Dim sShopName As String
        Dim sAgencyName As String
        Dim sResult As String
        Dim sLongitude As String
        Dim sLatitude As String = StringTable.StringTable.GetResourceString(1187556)
        sLongitude = StringTable.StringTable.GetResourceString(1187610)
        sShopName = StringTable.StringTable.GetResourceString(1187664)
        sAgencyName = StringTable.StringTable.GetResourceString(1187678)
        sResult = CStr(지도영역요금구하기(sShopName, sAgencyName, sLatitude, sLongitude))
        If sResult.Equals("") Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1187694))
        Else
            MessageBox.Show(StringTable.StringTable.GetResourceString(1187736) & sResult & StringTable.StringTable.GetResourceString(1187756))
        End If
    End Sub

    Private Function ParseDoubleOrZero(sValue As String) As Double
        Dim dValue As Double
        Try
            ' Invariant culture makes "37.5" parse with a dot whatever the machine's locale is.
            ' Any text that cannot be parsed becomes 0.
            dValue = Convert.ToDouble(sValue, Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            dValue = 0
        End Try
        Return dValue
    End Function

    ''' <summary>
    ''' Tests whether segment a crosses segment b using cross products, without dividing. sNum/denom
    ''' is the crossing's position along b and tNum/denom its position along a, and both must lie
    ''' between 0 and 1. Parallel or collinear segments (denom = 0) return False. For example, a
    ''' from (0,0) to (2,2) and b from (0,2) to (2,0) give denom = -8 and sNum = tNum = -4, so both
    ''' ratios are 0.5 and the result is True.
    ''' </summary>
    Private Function SegmentsIntersect(ax1 As Double, ay1 As Double, ax2 As Double, ay2 As Double, bx1 As Double, by1 As Double, bx2 As Double, by2 As Double) As Boolean
        Dim denom As Double
        Dim bPositive As Boolean
        Dim dx0 As Double
        Dim dy0 As Double
        Dim s1x As Double = ax2 - ax1
        Dim s1y As Double = ay2 - ay1
        Dim s2x As Double = bx2 - bx1
        Dim s2y As Double = by2 - by1
        denom = s1x * s2y - s2x * s1y
        Dim sNum As Double
        Dim tNum As Double
        If denom = 0 Then Return False
        If denom > 0 Then
            bPositive = True
        Else
            bPositive = False
        End If
        dx0 = ax1 - bx1
        dy0 = ay1 - by1
        sNum = s1x * dy0 - s1y * dx0
        ' The comparison with bPositive handles both signs of denom without dividing. Endpoints (a
        ' ratio of exactly 0 or 1) count only when denom is positive.
        If (sNum < 0) = bPositive Then Return False
        tNum = s2x * dy0 - s2y * dx0
        If (tNum < 0) = bPositive Then Return False
        If ((sNum > denom) = bPositive) Or ((tNum > denom) = bPositive) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Ray-crossing test: counts how many area edges the segment from the fixed point (30,120) to
    ''' the given point crosses. An odd count means the point is inside. Coordinates of 25
    ''' characters are in the fixed-width form and are first parsed by ParseCoordinateText.
    ''' </summary>
    Private Function IsPointInArea(sLatitude As String, sLongitude As String, sAreaText As String) As Boolean
        Dim dLongitude As Double
        Dim dLatitude As Double
        Dim nCrossCount As Integer = 0
        Dim nIndex As Integer
        Dim sPrevLat As String
        Dim sCurLat As String
        Dim sPrevLng As String
        Dim sCurLng As String
        If Len(sLatitude) = 25 Then
            dLatitude = ParseDoubleOrZero(CStr(ScriptTools.Helpers.ParseCoordinateText(sLatitude)))
        Else
            dLatitude = ParseDoubleOrZero(sLatitude)
        End If
        If Len(sLongitude) = 25 Then
            dLongitude = ParseDoubleOrZero(CStr(ScriptTools.Helpers.ParseCoordinateText(sLongitude)))
        Else
            dLongitude = ParseDoubleOrZero(sLongitude)
        End If
        sPrevLat = ""
        sPrevLng = ""
        sCurLat = ""
        sCurLng = ""
        ' The first vertex uses the unnumbered keys. Vertices 2, 3 and onward use the keys with
        ' their number appended, and each vertex pairs with the one before it to form an edge.
        sPrevLat = CStr(ScriptTools.Helpers.ExtractBetween(sAreaText, StringTable.StringTable.GetResourceString(1187768)))
        sPrevLng = CStr(ScriptTools.Helpers.ExtractBetween(sAreaText, StringTable.StringTable.GetResourceString(1187780)))
        If sPrevLat.Equals("") Then Return False
        For nIndex = 2 To 100000
            sCurLat = CStr(ScriptTools.Helpers.ExtractBetween(sAreaText, StringTable.StringTable.GetResourceString(1187792) & CStr(nIndex)))
            sCurLng = CStr(ScriptTools.Helpers.ExtractBetween(sAreaText, StringTable.StringTable.GetResourceString(1187802) & CStr(nIndex)))
            ' The vertex list ends at the first number with no latitude. An area without a first
            ' latitude is treated as not containing the point.
            If sCurLat.Equals("") Then Exit For
            If SegmentsIntersect(30, 120, dLatitude, dLongitude, ParseDoubleOrZero(sPrevLat), ParseDoubleOrZero(sPrevLng), ParseDoubleOrZero(sCurLat), ParseDoubleOrZero(sCurLng)) Then nCrossCount = nCrossCount + 1
            sPrevLat = sCurLat
            sPrevLng = sCurLng
        Next nIndex
        ' For example, 3 crossings give True and 2 give False.
        If nCrossCount Mod 2 = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds the query from string-table fragments, putting the shop and agency names in after a
    ''' Replace on each. Rows are tested in the order the reader returns them, and the first area
    ''' that contains the point gives the rate. No match returns "".
    ''' </summary>
    Public Function 지도영역요금구하기(s상점명 As String, s소속대리점명 As String, s위도 As String, s경도 As String) As Object
        Dim conn As SqlConnection
        Dim reader As SqlDataReader = Nothing
        conn = New SqlConnection()
        Dim sSql As String = StringTable.StringTable.GetResourceString(1187812)
        sSql &= StringTable.StringTable.GetResourceString(1187834)
        sSql = sSql & StringTable.StringTable.GetResourceString(1187898) & s상점명.Replace(StringTable.StringTable.GetResourceString(1187924), StringTable.StringTable.GetResourceString(1187930)) & StringTable.StringTable.GetResourceString(1187938)
        sSql = sSql & StringTable.StringTable.GetResourceString(1187946) & s소속대리점명.Replace(StringTable.StringTable.GetResourceString(1187974), StringTable.StringTable.GetResourceString(1187980)) & StringTable.StringTable.GetResourceString(1187988)
        sSql &= StringTable.StringTable.GetResourceString(1187996)
        Dim sRate As String = ""
        Try
            DataAccess2.ServerRegistry.Database.GetReader(conn, sSql, reader)
            Do While reader.Read()
                If IsPointInArea(s위도, s경도, CStr("" & reader(StringTable.StringTable.GetResourceString(1188076)))) Then
                    sRate = CStr("" & reader(StringTable.StringTable.GetResourceString(1188090)))
                    Exit Do
                End If
            Loop
            DataAccess2.ServerRegistry.Database.CloseReader(conn, reader)
        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(conn, reader)
            Return ""
        End Try
        Return sRate
    End Function

    Private Sub InvokeBrowserScriptOne(browser As WebBrowser)
        browser.Document.InvokeScript(StringTable.StringTable.GetResourceString(1188098))
    End Sub

    Private Sub InvokeBrowserScriptTwo(browser As WebBrowser)
        browser.Document.InvokeScript(StringTable.StringTable.GetResourceString(1188132))
    End Sub

    Private Sub InvokeBrowserScriptThree(browser As WebBrowser)
        browser.Document.InvokeScript(StringTable.StringTable.GetResourceString(1188168))
    End Sub

    Private Sub SetBrowserShapeColor(browser As WebBrowser, sShape As String, sId As String, clr As Color)
        sShape = sShape & StringTable.StringTable.GetResourceString(1188200) & sId & StringTable.StringTable.GetResourceString(1188218)
        ' Rebuilding the color from R, G and B drops alpha and gives a color that has no name, so
        ' ToHtml returns a #RRGGBB hex string.
        sShape = sShape & StringTable.StringTable.GetResourceString(1188238) & ColorTranslator.ToHtml(Color.FromArgb(clr.R, clr.G, clr.B)) & StringTable.StringTable.GetResourceString(1188264)
        browser.Document.InvokeScript(StringTable.StringTable.GetResourceString(1188292), New String() {sShape})
    End Sub

    Private Sub SetBrowserShapeDefaultColor(browser As WebBrowser, sShape As String, sId As String)
        ' The default color is RGB 0, 238, 238, which is #00EEEE.
        SetBrowserShapeColor(browser, sShape, sId, Color.FromArgb(0, 238, 238))
    End Sub

    Private Sub NavigateAndWait(browser As WebBrowser, sUrl As String)
        ' _mapBrowser and _documentLoaded are shared with OnBrowserDocumentCompleted, which sets
        ' the flag. The flag is cleared before navigating so a stale True cannot end the wait
        ' early.
        _mapBrowser = browser
        _documentLoaded = False
        AddHandler _mapBrowser.DocumentCompleted, AddressOf OnBrowserDocumentCompleted
        _mapBrowser.Navigate(sUrl)
        Dim nWait As Integer = 0
        ' Waits at most about 5 seconds (500 polls of 10 ms). DoEvents lets DocumentCompleted run
        ' on this thread; the handler is detached after it.
        Do While Not _documentLoaded
            nWait = nWait + 1
            Threading.Thread.Sleep(10)
            Application.DoEvents()
            If nWait > 500 Then Exit Do
        Loop
        ' The handler removes itself on success. This second removal covers the timeout case, and
        ' clearing the flag afterwards leaves it False for the next call.
        RemoveHandler _mapBrowser.DocumentCompleted, AddressOf OnBrowserDocumentCompleted
        _documentLoaded = False
    End Sub

    Private Sub OnBrowserDocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs)
        ' DocumentCompleted can fire before the whole page is ready, for example once per frame.
        ' Only the Complete state sets the flag.
        If _mapBrowser.ReadyState = WebBrowserReadyState.Complete Then
            _documentLoaded = True
            RemoveHandler _mapBrowser.DocumentCompleted, AddressOf OnBrowserDocumentCompleted
        End If
    End Sub

    Private Sub OnSaveExceptionAreaClick(sender As Object, e As EventArgs)
        ' Does nothing unless _lastRefreshTicks is not negative and a map URL has been stored.
        If _lastRefreshTicks < 0 Or _lastMapUrl = "" Then
        Else
            If MsgBox(_lastMapUrl & StringTable.StringTable.GetResourceString(1188330), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(1188390)
                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(1188448) & CStr(_lastRefreshTicks)
                ' ExecuteSQL returning -1 is treated as failure. Any other value redraws the map.
                If Not (DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) = -1) Then
                    예외지역지도다시표시하기()
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(1188476), MsgBoxStyle.Critical)
                End If
            End If
            ' Whatever the user answers, the stored ticks and URL are cleared, script one runs on
            ' the preview browser and the map is redrawn.
            _lastRefreshTicks = 0
            _lastMapUrl = ""
            InvokeBrowserScriptOne(GetPreviewBrowser())
            예외지역지도다시표시하기()
        End If
    End Sub

    Public Sub 예외지역지도다시표시하기()
        ' Tab 0 clears _exceptionZoneFlagA and tab 2 clears _exceptionZoneFlagC. Tab 1 and any
        ' other index change no flag before the redraw and copy.
        Select Case MainTabs.SelectedIndex
            Case 0
                _exceptionZoneFlagA = False
            Case 1
            Case 2
                _exceptionZoneFlagC = False
        End Select
        해당동예외지역표시하기()
        지도영역요금제테이블_원본을_연동지역표시1에_복사하기_20160921()
    End Sub

End Class
End Namespace
