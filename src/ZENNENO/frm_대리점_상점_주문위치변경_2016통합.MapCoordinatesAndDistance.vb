' Holds helpers for an order-location form. Two functions convert a "▼"-separated lot number and
' road name to and from a fixed 25-character layout. NavigateAndWait and OnDocumentCompleted share
' the _mapBrowser and _isArchived fields to block until a page loads. MapGetDistance turns two
' latitude/longitude pairs into a great-circle distance in metres.
Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents _initialSearchColumn As DataGridViewTextBoxColumn
    Friend WithEvents _orderTabControl As TabControl
    Friend WithEvents _deliveryAgentTab As TabPage
    Friend WithEvents _dataGridView2 As DataGridView
    Friend WithEvents _apartmentSearchGrid As DataGridView
    Friend WithEvents _confirmLabel As Label
    Friend WithEvents _assignLabel As Label
    Friend WithEvents _changeAssignLabel As Label
    Friend WithEvents _previousLocationLabel As Label
    Friend WithEvents _previousLocationLabel1 As Label
    Friend WithEvents _label2 As Label
    Friend WithEvents _changeTimeLabel As Label
    Friend WithEvents _label1 As Label
    Friend WithEvents _changeCallCompanyLabel As Label
    Friend WithEvents _label4 As Label
    Friend WithEvents _previousFareLabel As Label
    Friend WithEvents _cashCallButton2020 As Button
    Friend WithEvents _prepaidCallButton2020 As Button
    Friend WithEvents _label3 As Label
    Friend WithEvents _paymentAmountInput As NumberInputControl.NumberInput
    Friend WithEvents _label5 As Label
    Friend WithEvents _cashCallRadio As RadioButton
    Friend WithEvents _cardCallRadio As RadioButton
    Friend WithEvents _prepaidCallRadio As RadioButton

    Public Shared sPolygonXmlStore As String = ""

    ''' <summary>
    ''' Splits at the first "▼", cuts the lot number to 5 and the road name to 20 characters, and
    ''' pads both to a fixed 25-character result; for example "12▼Main" becomes "   12" followed by
    ''' "Main" and 16 spaces. Input without "▼" is returned unchanged.
    ''' </summary>
    Public Function MAPCoordinate520(ByVal sCoordinate)
        Dim p As Integer, sBunji As String, sRoadName As String
        If "" & sCoordinate = "" Then Return "" '-- 빈 문자열이 오면 빈 문자열 리턴
        p = InStr(sCoordinate, "▼") '-- 분리문자는 ▼
        If p < 1 Then Return sCoordinate
        sBunji = Mid(sCoordinate, 1, p - 1)
        sRoadName = Mid(sCoordinate, p + 1)
        If Len(sBunji) > 5 Then sBunji = Mid(sBunji, 1, 5) '-- 각 항목 최대 길이 제한 (문서에 번지 - 5, 도로명 - 20)
        If Len(sRoadName) > 20 Then sRoadName = Mid(sRoadName, 1, 20)
        Dim s520 As String
        s520 = "     " & sBunji
        ' Mid is 1-based, so starting at Length-4 keeps the last five characters, which
        ' right-aligns the lot number behind leading spaces.
        sBunji = Mid(s520, s520.Length - 4)
        s520 = sRoadName & "                    "
        sRoadName = Mid(s520, 1, 20)

        Return sBunji & sRoadName
    End Function
    ''' <summary>
    ''' Reverses MAPCoordinate520 only for 25-character input: "   12Main" plus 16 spaces gives back
    ''' "12▼Main". A blank lot number comes back as "-", so "▼Main" round-trips to "-▼Main".
    ''' </summary>
    Public Function MAPNormalizeCoordinates(ByVal sCoordinate520)
        '-- 문자열 길이로 검사

        If Len("" & sCoordinate520) <> 25 Then Return "" & sCoordinate520
        Dim sBunji, sRoadName
        sBunji = Mid(sCoordinate520, 1, 5)
        sRoadName = Mid(sCoordinate520, 6, 20)

        While Mid(sBunji, 1, 1) = " "
            sBunji = Mid(sBunji, 2)
        End While

        If sBunji = "" Then sBunji = "-"

        ' Trimming stops at one character, so an all-blank road name returns a single space
        ' instead of an empty string.
        While Len(sRoadName) > 1 And Mid(sRoadName, Len(sRoadName), 1) = " "
            sRoadName = Mid(sRoadName, 1, Len(sRoadName) - 1)
        End While
        Return sBunji & "▼" & sRoadName
    End Function

    ''' <summary>
    ''' Runs the popup navigation once, because _isLogEnabled stays True after the first call;
    ''' _isExported is True only while NavigateToPopup runs.
    ''' </summary>
    Private Sub SubmitOnce()
        If Not _isLogEnabled Then
            _isExported = True
            LayoutHelpers.BrowserScriptHelper.NavigateToPopup(_webBrowserMap, AreaName.Trim, CityCode.Trim, DetailAddress.Trim, DestinationCoordinate.Trim, DistanceText, _isExported)
            _isExported = False
            _isLogEnabled = True
        Else

        End If
    End Sub

    ''' <summary>
    ''' Pumps messages in 10 ms steps until OnDocumentCompleted sets _isArchived, or gives up after
    ''' 500 passes (about five seconds or more). The handler is removed either way.
    ''' </summary>
    Private Sub NavigateAndWait(ByVal browser As WebBrowser, ByVal url As String)
        _mapBrowser = browser
        _isArchived = False
        AddHandler _mapBrowser.DocumentCompleted, AddressOf OnDocumentCompleted
        _mapBrowser.Navigate(url)
        Dim count As Integer = 0
        Do While Not _isArchived
            count += 1
            System.Threading.Thread.Sleep(10)
            Application.DoEvents()
            If count > 500 Then Exit Do
        Loop
        RemoveHandler _mapBrowser.DocumentCompleted, AddressOf OnDocumentCompleted
        _isArchived = False
    End Sub

    Private Sub OnDocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs)
        ' DocumentCompleted can fire several times per page, so only the Complete ready state ends
        ' the wait.
        If _mapBrowser.ReadyState = WebBrowserReadyState.Complete Then
            _isArchived = True
            RemoveHandler _mapBrowser.DocumentCompleted, AddressOf OnDocumentCompleted
        End If
    End Sub

    Private Function ToRadians(ByVal e As Double) As Double
        Return e * Math.PI / 180
    End Function

    ''' <summary>
    ''' Uses the haversine formula with a 6376.5 km radius; D2 is the longitude difference and N2
    ''' the latitude difference, both in radians.
    ''' </summary>
    Public Function MapGetDistance(dLat1Arg As Double, dLng1Arg As Double, dLat2Arg As Double, dLng2Arg As Double) As Double
        Dim D As Double
        Dim L2, M2, M1, L1, D2, N2 As Double

        L2 = ToRadians(dLat1Arg)
        M2 = ToRadians(dLng1Arg)
        M1 = ToRadians(dLat2Arg)
        L1 = ToRadians(dLng2Arg)

        D2 = L1 - M2
        N2 = M1 - L2

        D = (Math.Sin(N2 / 2) ^ 2) +
        (Math.Cos(L2) * Math.Cos(M1) *
        (Math.Sin((D2 / 2)) ^ 2))

        ' Two points one degree of latitude apart on the same meridian give about 0.017453 rad ×
        ' 6,376,500 ≈ 111,291 metres.
        Return (2 * Math.Atan2(Math.Sqrt(D), Math.Sqrt(1 - D))) * 6376.5 * 1000
    End Function

End Class
End Namespace
