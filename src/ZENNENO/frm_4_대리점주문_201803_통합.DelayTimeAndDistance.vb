' Sets up delivery-delay choices, measures distance and shows map previews for an order form. The
' delay routines share DefaultDeliveryTime and the card flags with global state: one derives a
' minimum time and disables the radio buttons that fall below it, one applies a delay chosen
' elsewhere by refreshing that display and then checking the matching button, and one rounds a
' time limit up to the nearest offered option. Distance is kept as integer text in _distanceText,
' with a ByRef flag that reports success. A customer lookup queries the database, and a preview
' routine points the embedded browser at an encoded address.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form



    Public Sub 지연시간표시하기()


        ' A DelayLevel of 1 is left out of the sum and turns the card option off. For example,
        ' Base 10 and 추가시간 5 give 15 at level 1, and 18 at level 3.
        If AppGlobals.GlobalState.DelayLevel = 1 Then
            _cardOptionEnabled = False
            DefaultDeliveryTime = AppGlobals.GlobalState.BaseDelayLevel + AppGlobals.GlobalState.추가시간
        Else
            DefaultDeliveryTime = AppGlobals.GlobalState.BaseDelayLevel + AppGlobals.GlobalState.추가시간 + AppGlobals.GlobalState.DelayLevel
        End If

        ' All nine buttons are re-enabled first so that buttons disabled by an earlier, higher
        ' minimum come back when the minimum drops.
        GetDelayImmediateRadio().Enabled = True
        GetDelay5Radio().Enabled = True
        GetDelay10Radio().Enabled = True
        GetDelay15Radio().Enabled = True
        GetDelay20Radio().Enabled = True
        GetDelay25Radio().Enabled = True
        GetDelay30Radio().Enabled = True
        GetDelay40Radio().Enabled = True
        GetDelay50Radio().Enabled = True

        ' Each range disables every button below its upper bound. For example, 18 falls in 16 To
        ' 20, which disables immediate, 5, 10 and 15 but leaves 20 enabled. The 50 button is never
        ' disabled. Values of 0 or less, or 60 or more, match no case, so every button stays
        ' enabled.
        Select Case DefaultDeliveryTime

            ' Within 1–5 only the immediate button is affected, and whether it stays enabled
            ' depends on _cardOptionEnabled.
            Case 1 To 5
                If _cardOptionEnabled = True Then
                    GetDelayImmediateRadio().Enabled = True
                Else
                    GetDelayImmediateRadio().Enabled = False
                End If


            Case 6 To 10
                GetDelayImmediateRadio().Enabled = False
                GetDelay5Radio().Enabled = False

            Case 11 To 15
                GetDelayImmediateRadio().Enabled = False
                GetDelay10Radio().Enabled = False
                GetDelay5Radio().Enabled = False

            Case 16 To 20
                GetDelayImmediateRadio().Enabled = False
                GetDelay10Radio().Enabled = False
                GetDelay15Radio().Enabled = False
                GetDelay5Radio().Enabled = False

            Case 21 To 25
                GetDelayImmediateRadio().Enabled = False
                GetDelay10Radio().Enabled = False
                GetDelay15Radio().Enabled = False
                GetDelay20Radio().Enabled = False
                GetDelay5Radio().Enabled = False

            Case 26 To 30
                GetDelayImmediateRadio().Enabled = False
                GetDelay10Radio().Enabled = False
                GetDelay15Radio().Enabled = False
                GetDelay20Radio().Enabled = False
                GetDelay25Radio().Enabled = False
                GetDelay5Radio().Enabled = False

            Case 31 To 40
                GetDelayImmediateRadio().Enabled = False
                GetDelay10Radio().Enabled = False
                GetDelay15Radio().Enabled = False
                GetDelay20Radio().Enabled = False
                GetDelay25Radio().Enabled = False
                GetDelay30Radio().Enabled = False
                GetDelay5Radio().Enabled = False

            Case 41 To 59
                GetDelayImmediateRadio().Enabled = False
                GetDelay10Radio().Enabled = False
                GetDelay15Radio().Enabled = False
                GetDelay20Radio().Enabled = False
                GetDelay25Radio().Enabled = False
                GetDelay30Radio().Enabled = False
                GetDelay40Radio().Enabled = False
                GetDelay5Radio().Enabled = False

        End Select


    End Sub


    Public Sub 외부에서_지연시간선택()

        DefaultDeliveryTime = AppGlobals.GlobalState.SelectedDelay
        _cardPaymentDone = True

        _cardPaymentDone = AppGlobals.GlobalState.DelayChosen

        지연시간표시하기()


        ' Only the exact values 0, 1, 5, 10, 15, 20, 25, 30, 40 and 50 change a radio button. Any
        ' other value leaves the current checks as they are. A value of 1 unchecks
        ' GetDelayImmediateRadio instead of checking it.
        Select Case AppGlobals.GlobalState.SelectedDelay
            Case 0
                GetDelayImmediateRadio().Checked = True
            Case 1
                GetDelayImmediateRadio().Checked = False

            Case 5
                GetDelay5Radio().Checked = True
            Case 10
                GetDelay10Radio().Checked = True
            Case 15
                GetDelay15Radio().Checked = True
            Case 20
                GetDelay20Radio().Checked = True
            Case 25
                GetDelay25Radio().Checked = True
            Case 30
                GetDelay30Radio().Checked = True
            Case 40
                GetDelay40Radio().Checked = True
            Case 50
                GetDelay50Radio().Checked = True

        End Select

        ' 지연시간표시하기 has overwritten DefaultDeliveryTime with the computed minimum, so the selected
        ' delay is stored again here. _delayMinutesSaved receives the same value.
        DefaultDeliveryTime = AppGlobals.GlobalState.SelectedDelay
        _cardPaymentDone = True
        _delayMinutesSaved = AppGlobals.GlobalState.SelectedDelay

        ' The global DelayChanged flag is reset to False once the selection has been applied.
        AppGlobals.GlobalState.DelayChanged = False

    End Sub


    ''' <summary>
    ''' Rounds a limit up to the next offered option and checks that button. For example, 12 selects
    ''' the 15 button and sets DefaultDeliveryTime to 15. A limit of 1 selects immediate with a time
    ''' of 1. Values outside 1–59 change nothing.
    ''' </summary>
    Public Sub 초기배달시간선택(I제한시간 As Integer)


        Select Case I제한시간


            Case 1
                GetDelayImmediateRadio().Checked = True
                DefaultDeliveryTime = 1

            Case 2, 3, 4, 5
                GetDelay5Radio().Checked = True
                DefaultDeliveryTime = 5

            Case 6, 7, 8, 9, 10
                GetDelay10Radio().Checked = True
                DefaultDeliveryTime = 10

            Case 11, 12, 13, 14, 15
                GetDelay15Radio().Checked = True
                DefaultDeliveryTime = 15

            Case 16, 17, 18, 19, 20
                GetDelay20Radio().Checked = True
                DefaultDeliveryTime = 20

            Case 21, 22, 23, 24, 25
                GetDelay25Radio().Checked = True
                DefaultDeliveryTime = 25

            Case 26, 27, 28, 29, 30
                GetDelay30Radio().Checked = True
                DefaultDeliveryTime = 30

            Case 31, 32, 33, 34, 35, 36, 37, 38, 39, 40
                GetDelay40Radio().Checked = True
                DefaultDeliveryTime = 40

            Case 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59
                GetDelay50Radio().Checked = True
                DefaultDeliveryTime = 50
        End Select

    End Sub
    Private Sub CalculateDistance(ByRef 정상적인검색 As Boolean)

        ' Any failing statement is skipped. Because _distanceText is cleared first, a failed
        ' lookup leaves it empty, Val returns 0, and the search is reported as unsuccessful.
        On Error Resume Next

        _distanceText = ""

        ' When either find mode is 1 and 해당도로찾기 is False, route distance is tried first, then
        ' straight-line distance. Otherwise MapGetDistance is used.
        If (AppGlobals.GlobalState.시군구찾기모드 = 1 Or AppGlobals.GlobalState.시도찾기모드 = 1) And AppGlobals.GlobalState.해당도로찾기 = False Then

            ' Fix truncates toward zero, so 3.8 becomes "3", and any distance below 1 counts as
            ' zero.
            _distanceText = "" & Fix(RouteDistance.DistanceCalculator.HaversineDistance(MAPNormalizeCoordinates(_mapLatitude), MAPNormalizeCoordinates(_mapLongitude), MAPNormalizeCoordinates(Latitude), MAPNormalizeCoordinates(Longitude), RouteDistance.DistanceCalculator.DistanceMethod.Route))

            If Val(_distanceText) = 0 Then

                _distanceText = "" & Fix(RouteDistance.DistanceCalculator.HaversineDistance(MAPNormalizeCoordinates(_mapLatitude), MAPNormalizeCoordinates(_mapLongitude), MAPNormalizeCoordinates(Latitude), MAPNormalizeCoordinates(Longitude), RouteDistance.DistanceCalculator.DistanceMethod.Straight))

                ' Only when both methods give zero is the error box shown, and the method returns
                ' with the flag False.
                If Val(_distanceText) = 0 Then
                    정상적인검색 = False
                    MsgBox(StringTable.StringTable.GetResourceString(1129150), MsgBoxStyle.Critical)
                    Exit Sub
                End If

            End If

        Else

            _distanceText = "" & Fix(MapGetDistance(MAPNormalizeCoordinates(_mapLatitude), MAPNormalizeCoordinates(_mapLongitude), MAPNormalizeCoordinates(Latitude), MAPNormalizeCoordinates(Longitude)))

        End If


        If Val(_distanceText) = 0 Then
            정상적인검색 = False

        Else
            정상적인검색 = True

            ' A multiplier above 1 scales the distance. For example, "3" with a multiplier of 2
            ' becomes "6".
            If AppGlobals.GlobalState.최소거리센터선택값 > 1 Then

                Dim p_num As Single

                ' If the text cannot be parsed, 1 is used, so the result becomes the multiplier
                ' itself.
                If Single.TryParse(_distanceText, p_num) = False Then
                    p_num = 1
                End If

                p_num = p_num * AppGlobals.GlobalState.최소거리센터선택값


                ' Math.Round rounds halves to even by default, so a product of 4.5 becomes "4".
                _distanceText = Math.Round(p_num).ToString()

            End If

        End If


    End Sub


    Public Sub 지도_명칭_검색하기_OLD_우편번호검색()

        Dim 검색주소 As String

        Dim iLen As Integer
        Dim url As String
        Dim 예외주소값 As String = ""
        Dim 전체주소 As String


        검색주소 = Trim(Replace(GetDealerComboBox().Text.Trim(), "(지번)", ""))


        ' IndexOf returns -1 when the text is absent. The test below only cuts when the match
        ' starts at index 2 or later, keeping the text before it.
        iLen = 검색주소.IndexOf("100동")

        If iLen > 1 Then
            검색주소 = Mid(검색주소, 1, iLen)
        End If


        ' Despite its name, url holds the text payload: the address, a "<br>" break, then the note
        ' text.
        url = 검색주소 & "<br>" & GetNoteTextBox().Text.Trim()

        전체주소 = ""

        ' With an empty or "//" address, a code description is looked up and prepended. If nothing
        ' is found, 예외주소검사하기 rewrites the payload instead.
        If 검색주소 = "//" Or 검색주소.Trim() = "" Then
            예외주소값 = ""
            AddressTools.DataEntryHelpers.ResolveCodeDescription(AppGlobals.GlobalState.DatabaseName, "", 예외주소값, 예외주소값)
            If 예외주소값 <> "" Then
                url = 예외주소값 & url
            Else

                url = 예외주소검사하기(AppGlobals.GlobalState.접속방법, url)

            End If
        End If


        PreviewBrowser().BringToFront()
        PreviewBrowser().ScrollBarsEnabled = False


        Dim pPRnwd As String
        pPRnwd = StringTable.StringTable.GetResourceString(1129268) & System.Web.HttpUtility.UrlEncode(url.Trim(), System.Text.Encoding.Default) & StringTable.StringTable.GetResourceString(1129380) & PreviewBrowser().Width & StringTable.StringTable.GetResourceString(1129398) & PreviewBrowser().Height

        ' The payload is URL-encoded with the system default code page, and the browser's current
        ' width and height are appended.
        PreviewBrowser().Navigate(StringTable.StringTable.GetResourceString(1129418) & System.Web.HttpUtility.UrlEncode(url.Trim(), System.Text.Encoding.Default) & StringTable.StringTable.GetResourceString(1129530) & PreviewBrowser().Width & StringTable.StringTable.GetResourceString(1129548) & PreviewBrowser().Height)


        PreviewBrowser().Visible = True

        ' Pending window messages are processed so the browser can start showing before the method
        ' returns.
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Returns True when the query yields at least one row. If an exception occurs, the result
    ''' keeps its default of False.
    ''' </summary>
    Public Function 해당고객존재검사() As Boolean

        Dim SqlreaderCustomer As SqlDataReader = Nothing
        Dim ConnectionCustomer As New SqlConnection
        Dim 이용량 As Integer = 0

        Dim Sql As String = ""
        Sql = StringTable.StringTable.GetResourceString(1129568)
        ' Single quotes are doubled so each value can sit inside an SQL string literal.
        Sql = Sql & StringTable.StringTable.GetResourceString(1129640) & Replace(_columnHeaders(0), "'", "''") & StringTable.StringTable.GetResourceString(1129666) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1129700)


        Try
            DataAccess2.ServerRegistry.Database.GetReader(ConnectionCustomer, Sql, SqlreaderCustomer)

            If SqlreaderCustomer.Read Then
                해당고객존재검사 = True
            Else
                해당고객존재검사 = False
            End If

            ' The reader is closed on both the success and the exception paths.
            DataAccess2.ServerRegistry.Database.CloseReader(ConnectionCustomer, SqlreaderCustomer)
        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(ConnectionCustomer, SqlreaderCustomer)
        End Try

    End Function

    ''' <summary>
    ''' Ignores sender and e and starts the order call.
    ''' </summary>
    Private Sub HandleOrderStart(ByVal sender As System.Object, ByVal e As System.EventArgs)
        주문호출_시작()
    End Sub

End Class
End Namespace
