Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Security
Namespace ZENNENO
Public Class frm_A_배달지역_설정_2025
    '폼 공통 객체 지정
    Private m_dtForm As DataTable
    Private m_daForm As SqlClient.SqlDataAdapter
    Private Const nSizeX As Integer = 4
    Private nColumnSizes(nSizeX + 1) As Integer      '설정된 컬럼의 사이즈값이 저장될 배열
    Private m_sCode As String
    Private m_sCaption As String
    Private m_bBusy As Boolean
    Private m_nSeq As Int64
    Private m_bLoaded As Boolean = False

    Const FEATURE_DISABLE_NAVIGATION_SOUNDS As Integer = 21
    Const SET_FEATURE_ON_PROCESS As Integer = &H2
    Const SET_FEATURE_ON_THREAD As Integer = &H1
    Const SET_FEATURE_IN_REGISTRY As Integer = &H4
    Const SET_FEATURE_ON_THREAD_LOCALMACHINE As Integer = &H8
    Const SET_FEATURE_ON_THREAD_INTRANET As Integer = &H10
    Const SET_FEATURE_ON_THREAD_TRUSTED As Integer = &H20
    Const SET_FEATURE_ON_THREAD_INTERNET As Integer = &H40
    Const SET_FEATURE_ON_THREAD_RESTRICTED As Integer = &H80

    Private g_thisPage_m대리점일련번호 As String = ""
    Private g_thisPage_m도시 As String = ""
    Private g_thisPage_m동 As String = ""
    Private g_thisPage_m구역 As String = ""
    Private g_thisPage_region_type As String = ""

    Public Shared sPolygonXmlStore As String = ""
    Private m_isCompleted As Boolean = False
    Private m_oWebControl As WebBrowser
    Private m_s지도위도 As String = ""
    Private m_s지도경도 As String = ""
    Private m_s동이름 As String = ""
    Private m_sZipcode As String = ""
    Private m_dtArea As DataTable
    Private m_daArea As SqlClient.SqlDataAdapter
    Private m_nPointCount As Integer = 0
    Private m_bHasExistingArea As Boolean = False
    Private m_sAreaXml As String = ""

    <DllImport("urlmon.dll", EntryPoint:="CoInternetSetFeatureEnabled", ExactSpelling:=True)>
    <PreserveSig>
    <SecurityCritical>
    <SuppressUnmanagedCodeSecurity>
    Public Shared Function CoInternetSetFeatureEnabled(
        featureEntry As Integer,
        dwFlags As Integer,
        fEnable As Boolean) As Integer
    End Function

    ''' <summary>
    ''' Clears all drawn shapes, then hands the stored global map latitude and longitude to the page
    ''' through the helper so the view returns to the default position.
    ''' </summary>
    Private Sub 지도위치_초기화_Click(sender As Object, e As EventArgs)
        지도_초기화한다(MapBrowser)
        LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(MapBrowser, AppGlobals.GlobalState.MapLatitude, AppGlobals.GlobalState.MapLongitude)
    End Sub

    Private Sub 창닫기_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Packs a decimal coordinate string into a fixed 25-character form: 5 integer digits,
    ''' left-padded with zeros, followed by 20 fractional digits, right-padded with zeros. For
    ''' example, "127.123" becomes "00127" &amp; "123" followed by 17 zeros. Empty or Nothing input
    ''' returns "", and a value without a dot is returned unchanged.
    ''' </summary>
    Public Function MAPCoordinate520(ByVal sCoordinate As Object) As Object
        Dim nPos As Integer
        Dim sDec As String
        Dim sInt As String
        Dim sTemp As String

        If "" & sCoordinate = "" Then
            Return ""
        Else
            nPos = InStr(CStr(sCoordinate), ".")
            If nPos < 1 Then
                Return sCoordinate
            Else
                sInt = Mid(CStr(sCoordinate), 1, nPos - 1)
                sDec = Mid(CStr(sCoordinate), nPos + 1)
                ' Overlong parts are truncated, not rounded: only the first 5 integer characters
                ' and the first 20 fractional characters are kept.
                If Len(sInt) > 5 Then sInt = Mid(sInt, 1, 5)
                If Len(sDec) > 20 Then sDec = Mid(sDec, 1, 20)
                sTemp = "00000" & sInt
                ' Mid from position Length-4 keeps the last five characters, so "00000127" yields
                ' "00127".
                sInt = Mid(sTemp, sTemp.Length - 4)
                sTemp = sDec & "00000000000000000000"
                sDec = Mid(sTemp, 1, 20)
                Return sInt & sDec
            End If
        End If
    End Function

    ''' <summary>
    ''' Reverses MAPCoordinate520. Only a 25-character input is unpacked; any other length, such as
    ''' an already-plain "37.5", passes through as a string. For example, "00127" &amp; "123" &amp;
    ''' 17 zeros gives "127.123".
    ''' </summary>
    Public Function MAPNormalizeCoordinates(ByVal sCoordinate520 As Object) As Object
        Dim sDec As Object
        Dim sInt As Object

        If Len("" & sCoordinate520) <> 25 Then
            Return "" & sCoordinate520
        Else
            sInt = Mid(CStr(sCoordinate520), 1, 5)
            sDec = Mid(CStr(sCoordinate520), 6, 20)
            Do While Mid(CStr(sInt), 1, 1) = "0"
                sInt = Mid(CStr(sInt), 2)
            Loop
            ' An integer part made entirely of zeros would be stripped to nothing, so it is
            ' restored as "0".
            If sInt = "" Then sInt = "0"
            ' Trailing zeros are dropped but at least one fractional digit is kept, so an all-zero
            ' fraction ends as ".0".
            Do While Len(sDec) > 1 And Mid(CStr(sDec), Len(sDec), 1) = "0"
                sDec = Mid(CStr(sDec), 1, Len(sDec) - 1)
            Loop
            Return sInt & "." & sDec
        End If
    End Function

    ''' <summary>
    ''' Parses with the invariant culture so the decimal separator is always "."; any parse failure,
    ''' including empty or Nothing input, yields 0 instead of an exception.
    ''' </summary>
    Private Function ToDoubleOrZero(ByVal sValue As String) As Double
        Dim dValue As Double
        Try
            dValue = Convert.ToDouble(sValue, Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            dValue = 0
        End Try
        Return dValue
    End Function

    ''' <summary>
    ''' Parametric test of whether segment (x1,y1)-(x2,y2) meets segment (x3,y3)-(x4,y4). sNum/denom
    ''' and tNum/denom are the positions along each segment, and both must lie in 0..1. Touching at
    ''' an endpoint counts as crossing. Example: (0,0)-(2,2) against (0,2)-(2,0) gives denom -8,
    ''' sNum -4 and tNum -4, so the result is True.
    ''' </summary>
    Private Function 선분이_교차하는지(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal x3 As Double, ByVal y3 As Double, ByVal x4 As Double, ByVal y4 As Double) As Boolean
        Dim denom As Double
        Dim positive As Boolean
        Dim dx13 As Double
        Dim dy13 As Double
        Dim dAx As Double = x2 - x1
        Dim dAy As Double = y2 - y1
        Dim dBx As Double = x4 - x3
        Dim dBy As Double = y4 - y3
        denom = dAx * dBy - dBx * dAy
        Dim sNum As Double
        Dim tNum As Double
        ' Parallel or collinear segments make the cross product zero and are reported as not
        ' crossing.
        If denom = 0 Then
            Return False
        Else
            If denom > 0 Then
                positive = True
            Else
                positive = False
            End If
            dx13 = x1 - x3
            dy13 = y1 - y3
            sNum = dAx * dy13 - dAy * dx13
            ' The sign checks avoid dividing: a numerator whose sign differs from the
            ' denominator's means a position below 0.
            If (sNum < 0) = positive Then
                Return False
            Else
                tNum = dBx * dy13 - dBy * dx13
                If (tNum < 0) = positive Then
                    Return False
                Else
                    ' A numerator larger in magnitude than the denominator means a position beyond
                    ' 1, past the segment end.
                    If ((sNum > denom) = positive) Or ((tNum > denom) = positive) Then
                        Return False
                    Else
                        Return True
                    End If
                End If
            End If
        End If
    End Function

    Private Sub 지도_초기화한다(ByVal oWeb As WebBrowser)
        oWeb.Document.InvokeScript("clearMapObjects")
    End Sub

    Private Sub 지도영역_그리기를_시작한다(ByVal oWeb As WebBrowser)
        oWeb.Document.InvokeScript("startDrawPolygon")
    End Sub

    Private Sub 괸리점_설정된_영역_갱신한다(ByVal oWeb As WebBrowser)
        oWeb.Document.InvokeScript("reloadAreaList")
    End Sub

    ''' <summary>
    ''' Undo is only sent to the page while the save button is visible, which is the drawing mode
    ''' turned on by StartDrawButton_Click.
    ''' </summary>
    Private Sub 직전클릭_취소한다()
        If SaveAreaButton.Visible Then MapBrowser.Document.InvokeScript("removeLastClick")
    End Sub

    ''' <summary>
    ''' Extends the point XML with a title tag and a line colour tag before passing it to the page
    ''' script. Alpha is dropped and the colour is written as HTML hex, so (0,238,238) becomes
    ''' "#00EEEE".
    ''' </summary>
    Private Sub 폴리곤을_색상으로_그려준다(ByVal oWeb As WebBrowser, ByVal sXml As String, ByVal sName As String, ByVal oColor As Color)
        sXml = sXml & "<title>" & sName & "</title>"
        sXml = sXml & "<lineColor>" & ColorTranslator.ToHtml(Color.FromArgb(oColor.R, oColor.G, oColor.B)) & "</lineColor>"
        oWeb.Document.InvokeScript("drawPolygonXml", New String() {sXml})
    End Sub

    Private Sub 폴리곤을_그려준다(ByVal oWeb As WebBrowser, ByVal sXml As String, ByVal sName As String)
        폴리곤을_색상으로_그려준다(oWeb, sXml, sName, Color.FromArgb(0, 238, 238))
    End Sub

    ''' <summary>
    ''' Navigates synchronously. It attaches the completion handler, then pumps messages with
    ''' DoEvents and sleeps 10 ms per turn until the handler sets m_isCompleted or 500 turns pass,
    ''' which is at least 5 seconds. After a timeout the method returns anyway, and later script
    ''' calls may then reach a page that is not ready.
    ''' </summary>
    Private Sub 지도화면출력(ByVal oWeb As WebBrowser, ByVal sUrl As String)
        m_oWebControl = oWeb
        m_isCompleted = False
        AddHandler m_oWebControl.DocumentCompleted, AddressOf m_oWebControl_DocumentCompleted
        m_oWebControl.Navigate(sUrl)
        Dim nWait As Integer = 0
        Do While Not m_isCompleted
            nWait = nWait + 1
            System.Threading.Thread.Sleep(10)
            Application.DoEvents()
            If nWait > 500 Then
                Exit Do
            End If
        Loop
        ' The handler is removed again in case it never fired, and the flag is reset so the next
        ' navigation starts from False.
        RemoveHandler m_oWebControl.DocumentCompleted, AddressOf m_oWebControl_DocumentCompleted
        m_isCompleted = False
    End Sub

    Private Sub m_oWebControl_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs)
        ' DocumentCompleted can fire for inner frames before the whole page is done, so the flag
        ' is only set once the control itself reports Complete.
        If m_oWebControl.ReadyState = WebBrowserReadyState.Complete Then
            m_isCompleted = True
            RemoveHandler m_oWebControl.DocumentCompleted, AddressOf m_oWebControl_DocumentCompleted
        End If
    End Sub

    ''' <summary>
    ''' Remembers the coordinates so a resize can rebuild the same view, then loads the map page
    ''' centred on them at the browser's size less 5 pixels.
    ''' </summary>
    Public Sub 지도표시하기(ByVal S_지도위도 As String, ByVal s_지도경도 As String)
        m_s지도위도 = S_지도위도
        m_s지도경도 = s_지도경도

        Dim url520 As String
        url520 = "http://map.delivery.example/OrderAction.do?method=viw2_clntMapTest" _
            & "&OrderSeqNo=" & MAPNormalizeCoordinates(S_지도위도) _
            & "&SsgCnt=" & MAPNormalizeCoordinates(s_지도경도) _
            & "&tx=" & (MapBrowser.Width - 5) _
            & "&ty=" & (MapBrowser.Height - 5)

        지도화면출력(MapBrowser, url520)
    End Sub

    ''' <summary>
    ''' Same page load as 지도표시하기, but centred on the global default coordinates, with the extra
    ''' Useorupdate=user parameter, and without updating m_s지도위도 or m_s지도경도.
    ''' </summary>
    Public Sub 지도_기본위치표시하기()
        Dim url520 As String
        url520 = "http://map.delivery.example/OrderAction.do?method=viw2_clntMapTest" _
            & "&OrderSeqNo=" & MAPNormalizeCoordinates(AppGlobals.GlobalState.MapLatitude) _
            & "&SsgCnt=" & MAPNormalizeCoordinates(AppGlobals.GlobalState.MapLongitude) _
            & "&tx=" & (MapBrowser.Width - 5) _
            & "&ty=" & (MapBrowser.Height - 5) _
            & "&Useorupdate=user"

        지도화면출력(MapBrowser, url520)
    End Sub

    ''' <summary>
    ''' Scans tags 경도1/위도1, 경도2/위도2 and so on in the XML, and returns the centre of their bounding
    ''' box. Note the swap: the first ByRef receives the longitude midpoint and the second receives
    ''' the latitude midpoint. Returns False when the longitude extremes sum to less than 1, which
    ''' includes the case where no points are found.
    ''' </summary>
    Private Function 폴리곤_중심좌표를_구한다(ByVal 동번호 As String, ByRef str_lati_코드 As String, ByRef str_longi_코드 As String) As Boolean
        Dim n_동번호 As Double
        Dim max_longi_float As Double
        Dim min_longi_float As Double
        Dim n_지번 As Double
        Dim max_lati_float As Double
        Dim min_lati_float As Double
        Dim i_동번호 As Integer = 0
        Dim nTemp As Integer
        Dim s_비용 As String
        Dim max_longi As String
        Dim s_동번호 As String = ""
        Dim min_longi_code As String
        Dim max_longi_code As String
        Dim s_지번 As String
        Dim min_Lati_code As String
        Dim s_특이사항 As String = ""
        Dim max_Lati_code As String
        Dim s_비고 As String = ""

        max_longi_code = ""
        max_longi = ""
        min_Lati_code = "" : min_longi_code = ""
        max_Lati_code = ""
        str_lati_코드 = "" : str_longi_코드 = ""
        min_longi_float = 0
        max_longi_float = 0
        min_lati_float = 0
        max_lati_float = 0

        For nTemp = 1 To 100000
            s_비용 = ScriptTools.Helpers.ExtractBetween(동번호, "경도" & CType(nTemp, String))
            s_지번 = ScriptTools.Helpers.ExtractBetween(동번호, "위도" & CType(nTemp, String))

            ' Points are numbered consecutively, so the first missing longitude tag ends the scan;
            ' a gap in the numbering hides every later point.
            If s_비용.Equals("") Then
                Exit For
            End If
            n_동번호 = ToDoubleOrZero(ScriptTools.Helpers.ParseCoordinateText(s_비용))
            n_지번 = ToDoubleOrZero(ScriptTools.Helpers.ParseCoordinateText(s_지번))
            ' Zero is the "not set yet" marker for each extreme, so a coordinate that parses to
            ' exactly 0, including an unparsable one, is not held as a minimum.
            If n_동번호 < min_longi_float Or min_longi_float = 0 Then min_longi_float = n_동번호
            If max_longi_float < n_동번호 Or max_longi_float = 0 Then max_longi_float = n_동번호
            If n_지번 < min_lati_float Or min_lati_float = 0 Then min_lati_float = n_지번
            If max_lati_float < n_지번 Or max_lati_float = 0 Then max_lati_float = n_지번
        Next nTemp

        str_lati_코드 = ScriptTools.Helpers.ShortenAroundMarker((max_longi_float + min_longi_float) / 2)
        str_longi_코드 = ScriptTools.Helpers.ShortenAroundMarker((max_lati_float + min_lati_float) / 2)

        If max_longi_float + min_longi_float < 1 Then
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub frm_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        지도크기를_다시조정한다()
    End Sub

    ''' <summary>
    ''' Reloading the page at the new size erases drawn shapes, so the stored area polygon is
    ''' redrawn afterwards. The three notice labels are then recentred horizontally. Both ResizeEnd
    ''' and SizeChanged call this, so a single resize can reload the page more than once.
    ''' </summary>
    Public Sub 지도크기를_다시조정한다()
        Dim alignX As Integer
        Dim alignY As Integer
        Dim alignZ As Integer

        Dim url520 As String = _
            "http://map.delivery.example/OrderAction.do?method=viw2_clntMapTest" _
            & "&OrderSeqNo=" & MAPNormalizeCoordinates(Me.m_s지도위도) _
            & "&SsgCnt=" & MAPNormalizeCoordinates(m_s지도경도) _
            & "&tx=" & (MapBrowser.Width - 5) _
            & "&ty=" & (MapBrowser.Height - 5)

        지도화면출력(MapBrowser, url520)

        ' m_sAreaXml is only filled by 대리점_설정된영역이_있는지_검사를_한다, so no polygon is redrawn until the
        ' saved area has been loaded.
        If Me.m_sAreaXml <> "" Then
            폴리곤을_그려준다(MapBrowser, Me.m_sAreaXml, AppGlobals.GlobalState.DatabaseName & "_" & "미리정해진_값이니_추가_Add_대상영역")
        End If

        alignX = Int((Me.Width - NoticeLabelOne.Width) / 2)
        NoticeLabelOne.Left = alignX

        alignY = Int((Me.Width - NoticeLabelTwo.Width) / 2)
        NoticeLabelTwo.Left = alignY

        alignZ = Int((Me.Width - NoticeLabelThree.Width) / 2)
        NoticeLabelThree.Left = alignZ
    End Sub

    Private Sub frm_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        지도크기를_다시조정한다()
    End Sub

    Private Sub frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim alignX As Integer = Int((Me.Width - NoticeLabelOne.Width) / 2)
        NoticeLabelOne.Left = alignX

        Dim alignY As Integer = Int((Me.Width - NoticeLabelTwo.Width) / 2)
        NoticeLabelTwo.Left = alignY

        Dim alignZ As Integer = Int((Me.Width - NoticeLabelThree.Width) / 2)
        NoticeLabelThree.Left = alignZ

        ' Turns off the click sound the browser control plays on each navigation, for the whole
        ' process.
        CoInternetSetFeatureEnabled(FEATURE_DISABLE_NAVIGATION_SOUNDS, SET_FEATURE_ON_PROCESS, True)
        ' Exposes ScriptInterface to page script; this needs ComVisible on that class, and it is
        ' how drawn polygons reach sPolygonXmlStore.
        MapBrowser.ObjectForScripting = New ScriptInterface

        ' With either default coordinate missing, the address text before the first comma of
        ' LocationText is resolved into a point by ParseResponseFields, stored globally, and
        ' recorded in M_역좌표 together with DatabaseName. The insert result is not acted on.
        If AppGlobals.GlobalState.MapLongitude = "" Or AppGlobals.GlobalState.MapLatitude = "" Then
            Dim alllat As String = Trim(AppGlobals.GlobalState.LocationText)
            Dim thisAddr As String = ""
            Dim thisPointlat As String = ""
            Dim thisPointlong As String = ""
            Dim int_allat() As String
            Dim str_colat As String
            str_colat = alllat
            int_allat = str_colat.Split(","c)
            thisAddr = int_allat(0)
            App.Configuration.RecordLoader.ParseResponseFields(thisPointlat, thisPointlong, thisAddr, 0)
            AppGlobals.GlobalState.MapLatitude = thisPointlat
            AppGlobals.GlobalState.MapLongitude = thisPointlong

            AppGlobals.GlobalState.Query = "insert into M_역좌표   "
            AppGlobals.GlobalState.Query &= " values ('" & SqlQuote(AppGlobals.GlobalState.MapLatitude) & "','"
            AppGlobals.GlobalState.Query &= "" & SqlQuote(AppGlobals.GlobalState.MapLongitude) & "','"
            AppGlobals.GlobalState.Query &= "" & SqlQuote(AppGlobals.GlobalState.DatabaseName) & "')   "

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.Query) <> -1 Then
            Else
            End If

        End If

        지도_기본위치표시하기()
        System.Windows.Forms.Application.DoEvents()

        ' The saved area is loaded from the timer tick rather than here, so the form and the
        ' default map are shown first.
        DelayTimer.Start()

    End Sub

    Private Sub 콤보_선택변경(sender As Object, e As EventArgs)
        Dim cbo As ComboBox
        Dim sCaption As String

        cbo = sender
        sCaption = cbo.SelectedItem
        Return

    End Sub

    ''' <summary>
    ''' Handles both the draw and the edit buttons. Answering anything but Yes leaves the current
    ''' state untouched.
    ''' </summary>
    Private Sub StartDrawButton_Click(sender As Object, e As EventArgs) Handles StartDrawButton.Click, EditMapButton.Click
        If MsgBox("배송지역 설정을 이대로 진행 하시겠습니까? 새로운 설정을 하길 원하시면 '아니오' 를 선택하세요", MsgBoxStyle.YesNo) = vbYes Then
        Else
            Return
        End If

        SaveAreaButton.Visible = True
        ' Clearing the stored polygon forces the save button to refuse until the page reports a
        ' newly drawn shape through wwwCallBackClickXml.
        sPolygonXmlStore = ""
        MapBrowser.Visible = True
        지도_초기화한다(MapBrowser)
        지도영역_그리기를_시작한다(MapBrowser)

    End Sub

    Private Sub Unused_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Replaces the stored area for this agency, region type and region name with the points of the
    ''' polygon just drawn, then refreshes the page's area list and closes the form.
    ''' </summary>
    Private Sub SaveAreaButton_Click(sender As Object, e As EventArgs) Handles SaveAreaButton.Click
        If sPolygonXmlStore.Equals("") Then
            MessageBox.Show("지도영역 수정 후에 저장할 수 있습니다.")
            Return
        End If

        If MsgBox("지금까지 수정된 요금제 내역을 서버에 저장하시겠습니까?", MsgBoxStyle.YesNo) = vbYes Then
        Else
            Return
        End If

        Dim s_경도 As String
        Dim s_위도 As String
        Dim i_comp As Integer

        DB_대리점_영역_DB열기()

        ' Old rows are only deleted when an existing area was found at load. The delete also
        ' filters on region_name, while the load query does not.
        If m_bHasExistingArea = True Then '기존 지도영역 지우기
            AppGlobals.GlobalState.Query = ""
            AppGlobals.GlobalState.Query &= "DELETE FROM [CC_지역그룹_상세] "
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & " WHERE [대리점일련번호] = '" & SqlQuote(AppGlobals.GlobalState.AgencySerial) & "' and region_type = '" & SqlQuote(AppGlobals.GlobalState.DatabaseName) & "' and region_name = '" & SqlQuote(AppGlobals.GlobalState.RegionNumber) & "'"

            If DataAccess2.ServerRegistry.Server08.ExecuteSQL(AppGlobals.GlobalState.Query) <> -1 Then

            Else
                MsgBox("CC_지역그룹_상세 DB 읽기 에러가 발생 하였습니다.", MsgBoxStyle.Critical)
            End If

        End If

        s_위도 = ""
        s_경도 = ""

        ' Callback XML uses numbered 위도N/경도N tags from 1 upward, and the first missing latitude
        ' ends the loop. Each point is inserted as its own statement, with region_seq fixed at 1,
        ' point_seq set to the tag number and ADMIN_ID 4000.
        For i_comp = 1 To 100000
            s_위도 = ScriptTools.Helpers.ExtractBetween(sPolygonXmlStore, "위도" & CType(i_comp, String))
            s_경도 = ScriptTools.Helpers.ExtractBetween(sPolygonXmlStore, "경도" & CType(i_comp, String))
            If s_위도.Equals("") Then
                Exit For
            End If

            AppGlobals.GlobalState.Query = ""
            AppGlobals.GlobalState.Query &= "INSERT INTO CC_지역그룹_상세     "
            AppGlobals.GlobalState.Query &= " ([대리점일련번호],region_type,region_name,region_seq,point_seq,point_위도,point_경도,ADMIN_ID) "
            AppGlobals.GlobalState.Query &= " VALUES ("
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & "'" & SqlQuote(AppGlobals.GlobalState.AgencySerial) & "',"
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & "'" & SqlQuote(AppGlobals.GlobalState.DatabaseName) & "',"
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & "'" & SqlQuote(AppGlobals.GlobalState.RegionNumber) & "',"
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & "'" & 1 & "',"
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & "'" & i_comp & "',"
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & "'" & SqlQuote(s_위도) & "',"
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & "'" & SqlQuote(s_경도) & "',"
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & "'" & 4000 & "'"
            AppGlobals.GlobalState.Query &= ")"

            If DataAccess2.ServerRegistry.Server08.ExecuteSQL(AppGlobals.GlobalState.Query) <> -1 Then

            Else
                ' A failed insert only shows a message; the loop continues with the next point,
                ' and rows already written stay in place.
                MsgBox("CC_지역그룹_상세 DB 쓰기 에러가 발생 하였습니다." & AppGlobals.GlobalState.Query, MsgBoxStyle.Critical)

            End If

        Next

        괸리점_설정된_영역_갱신한다(MapBrowser)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; Nothing becomes
    ''' "".
    ''' </summary>
    Private Function SqlQuote(ByVal sValue As String) As String
        If sValue Is Nothing Then Return ""
        Return sValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Points Server08 at the area database by storing port, host, password and catalog in the
    ''' global state and passing them with the user name to SetServer. Every query against Server08
    ''' is preceded by a call to this method. The later assignments override the earlier ones.
    ''' </summary>
    Public Sub DB_대리점_영역_DB열기()
        AppGlobals.GlobalState.DbPort = 1433
        AppGlobals.GlobalState.DbServer = ServerLauncher.ServerSetup.DatabaseHost()
        Dim XmlA As Object = "DB-HOST-NAME"
        Dim XmlB As Object = ""
        AppGlobals.GlobalState.DbPassword = Mid(XmlA, 5, 4) + Mid(XmlB, 1, 4)
        AppGlobals.GlobalState.DbPort = 1433
        AppGlobals.GlobalState.DbServer = ""
        Dim xIpA As Object = ServerLauncher.ServerSetup.DatabaseHost()
        Dim xIpB As Object = ""
        Dim xIpC As Object = ""
        AppGlobals.GlobalState.DbServer = xIpA & xIpB & xIpC
        Dim xXofA As Object = "<DB_"
        Dim xXofB As Object = "PASS"
        Dim xXofC As Object = "WORD"
        Dim xXofD As Object = ">"
        AppGlobals.GlobalState.DbPassword = xXofA & xXofB & xXofC & xXofD
        AppGlobals.GlobalState.DbCatalog = "<DB_NAME>"
        Dim lpname As String = "<DB_USER>"
        DataAccess2.ServerRegistry.Server08.SetServer(AppGlobals.GlobalState.DbServer, AppGlobals.GlobalState.DbPassword, AppGlobals.GlobalState.DbCatalog, lpname, AppGlobals.GlobalState.DbPort)

    End Sub


    ''' <summary>
    ''' Loads the stored area points of the current agency and region type, ordered by point_seq,
    ''' into AreaGrid. It converts them to numbered
    ''' &lt;xN&gt;latitude&lt;/xN&gt;&lt;yN&gt;longitude&lt;/yN&gt; pairs, keeps that text for
    ''' redraws after a resize, and draws it on the map. It also sets m_bHasExistingArea, which
    ''' decides whether saving deletes first.
    ''' </summary>
    Public Sub 대리점_설정된영역이_있는지_검사를_한다()
        Dim index_point As Integer
        Dim pointA As String
        Dim str_xml_store As String = ""

        Me.m_nPointCount = 0

        DB_대리점_영역_DB열기()

        AppGlobals.GlobalState.Query = ""
        AppGlobals.GlobalState.Query &= "SELECT [대리점일련번호],[region_name],[point_seq],CONVERT(nchar(100), [point_위도]) as [point_위도],CONVERT(nchar(100),[point_경도]) as [point_경도] "
        AppGlobals.GlobalState.Query &= " FROM [cc_지역그룹_상세] WITH(NOLOCK)  "

        ' An empty or "0" agency serial turns the filter into "1 <> 1", so no rows come back; the
        ' appended "and region_type" still forms valid SQL.
        If AppGlobals.GlobalState.AgencySerial = "" Or AppGlobals.GlobalState.AgencySerial = "0" Then
            AppGlobals.GlobalState.Query &= "  where 1 <> 1 "
        Else
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & " WHERE [대리점일련번호] = '" & SqlQuote(AppGlobals.GlobalState.AgencySerial) & "' "
        End If

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & " and region_type = '" & SqlQuote(AppGlobals.GlobalState.DatabaseName) & "' "
        AppGlobals.GlobalState.Query &= " ORDER BY point_seq      "

        If DataAccess2.ServerRegistry.Server08.GetDatatable(AppGlobals.GlobalState.Query, m_daArea, m_dtArea) = False Then
        Else

            AreaGrid.DataSource = m_dtArea

            ' The point count is taken from the grid after binding, not from the table.
            Me.m_nPointCount = AreaGrid.RowCount
            If Me.m_nPointCount < 1 Then
                Return
            End If

            pointA = ""
            m_bHasExistingArea = True
            index_point = 0
            str_xml_store = ""
            Dim i As Integer = 0
            For i = 0 To Me.m_nPointCount - 1
                index_point = i + 1

                str_xml_store = str_xml_store & "<x" & index_point.ToString.Trim & ">" & AreaGrid.Rows(i).Cells("point_위도").Value.ToString.Trim
                str_xml_store = str_xml_store & "</x" & index_point.ToString.Trim & ">" & vbCrLf

                str_xml_store = str_xml_store & "<y" & index_point.ToString.Trim & ">" & AreaGrid.Rows(i).Cells("point_경도").Value.ToString.Trim
                str_xml_store = str_xml_store & "</y" & index_point.ToString.Trim & ">" & vbCrLf

                Application.DoEvents()
            Next

            ' Reset so a loaded area cannot be saved again without drawing a new one.
            sPolygonXmlStore = ""

            MapBrowser.Visible = True
            Me.m_sAreaXml = str_xml_store
            If str_xml_store <> "" Then
                폴리곤을_그려준다(MapBrowser, str_xml_store, AppGlobals.GlobalState.DatabaseName & "_" & "최초_설정_기존이_있으면_화면에_표시_대리점_설정_데이터_중")
            End If
            Application.DoEvents()
        End If

    End Sub

    Private Sub DelayTimer_Tick(sender As Object, e As EventArgs) Handles DelayTimer.Tick
        ' Stopped first so the area lookup runs only once per start.
        DelayTimer.Stop()
        대리점_설정된영역이_있는지_검사를_한다()
    End Sub

    ''' <summary>
    ''' Moves the first notice label one pixel right and shows its new Left value on this button;
    ''' the decrement button shows its value here too.
    ''' </summary>
    Private Sub IncrementButton_Click(sender As Object, e As EventArgs) Handles IncrementButton.Click
        NoticeLabelOne.Left = NoticeLabelOne.Left + 1
        IncrementButton.Text = NoticeLabelOne.Left
    End Sub

    Private Sub DecrementButton_Click(sender As Object, e As EventArgs) Handles DecrementButton.Click
        NoticeLabelOne.Left = NoticeLabelOne.Left - 1
        IncrementButton.Text = NoticeLabelOne.Left
    End Sub

    Private Sub MapPanel_Paint(sender As Object, e As PaintEventArgs) Handles MapPanel.Paint

    End Sub

    Private Sub 닫기_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ctrl+Z undoes the last map click, and returning True stops the key from reaching the focused
    ''' control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = (Keys.Control Or Keys.Z) Then
            Call 직전클릭_취소한다()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

    End Function

    Private Sub UndoLastButton_Click(sender As Object, e As EventArgs) Handles UndoLastButton.Click
        Call 직전클릭_취소한다()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        ' The form closes only on Yes.
        If MsgBox("프로그램을 종료 하시겠습니까?", MsgBoxStyle.YesNo) = vbYes Then
        Else
            Return
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Object exposed to the map page script as window.external; only the polygon XML callback
    ''' stores anything.
    ''' </summary>
    <ComVisible(True)>
    Public Class ScriptInterface

        Public Sub wwwCallBackCenterPos(ByVal sCenterLat As String, ByVal sCenterLng As String, ByVal sZoom As String)
        End Sub

        ''' <summary>
        ''' The XML is written to the shared field because this object holds no reference to the
        ''' form; the last reported polygon wins.
        ''' </summary>
        Public Sub wwwCallBackClickXml(ByVal sXml As String)
            frm_A_배달지역_설정_2025.sPolygonXmlStore = sXml
        End Sub

        Public Sub wwwCallBackClick(ByVal sCenterLat As String, ByVal sCenterLng As String)
        End Sub

        Public Sub wwwCallBackDragStart()
        End Sub

        Public Sub wwwCallBackDragEnd()
        End Sub

    End Class

End Class
End Namespace
