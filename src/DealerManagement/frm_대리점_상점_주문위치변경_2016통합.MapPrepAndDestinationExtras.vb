' Builds a Kakao map page as an HTML string, loads it into the form's WebBrowser, and blocks on
' the UI thread until the page reports it is complete or about five seconds pass. The map is
' centered on OriginCoordinate and CityCode and has a red marker at DetailAddress and
' DestinationCoordinate, which the fare-mode text builder can overwrite in mode 2. That builder
' joins dong, lot number, store code, location and payment-type text into g_DANGOL_DESSND, capped
' at 180 characters. Other handlers keep two payment checkboxes exclusive, split addresses into
' dong and lot number, and lay out or toggle panels.
Imports AppGlobals
Imports App.Configuration

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Browser being waited on; set by NavigateAndWait2 so that OnMapDocumentCompleted can check
    ''' its ReadyState and detach from the same instance.
    ''' </summary>
    Private _mapBrowser As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' Paired with CityCode as the two values of the map center in the generated page.
    ''' </summary>
    Private OriginCoordinate As String


    Public Sub 초기지도그리기준비()

        Dim Script_OpenMap As String = "  New_LatLng = new kakao.maps.LatLng(" & MAPNormalizeCoordinates(OriginCoordinate) & " , "
        Script_OpenMap += " " & MAPNormalizeCoordinates(CityCode) & ");  "
        Script_OpenMap += "  New_LatLng3 = new kakao.maps.LatLng(" & MAPNormalizeCoordinates("") & " , "
        Script_OpenMap += " " & MAPNormalizeCoordinates("") & ");  "

        ' The map div is 5 pixels smaller than the browser in both dimensions, so the page size
        ' follows the control's size at the moment this runs.
        Dim str_msmsms As String = "     <!DOCTYPE html> <html> <head> <meta name='viewport' content='initial-scale=1.0, user-scalable=yes'><meta charset='utf-8'> <script type='text/javascript' src='//dapi.kakao.com/v2/maps/sdk.js?appkey=YOUR_KAKAO_APP_KEY'></script><script  type='text/javascript'>   var mapContainer = document.getElementById('map'), mapOption = { center: new daum.maps.LatLng(" & MAPNormalizeCoordinates(OriginCoordinate.Trim) &
            " , " & MAPNormalizeCoordinates(CityCode.Trim) &
            "  ), level: 3 };    var map = new daum.maps.Map(mapContainer, mapOption);  New_LatLng2 = new kakao.maps.LatLng(" & MAPNormalizeCoordinates(DetailAddress.Trim) &
            " , " & MAPNormalizeCoordinates(DestinationCoordinate.Trim) &
            ");  var marker2 = new daum.maps.Marker({    position: New_LatLng2 });   marker2.setMap(map);  marker2.setImage(new kakao.maps.MarkerImage('https://maps-assets.example/img/red_b.png',new kakao.maps.Size(64, 66),{ offset: new kakao.maps.Point(27, 42) }));</script> </head>" & "" &
            "<body style='margin-top: 0px; margin-bottom: 0px; margin-left: 0px; margin-right: 0px'><div id='map' style='width:" & MapWebBrowser.Width - 5 &
            "px; height:" & MapWebBrowser.Height - 5 & "px;'></div></body></html>"

        ' Returns only after the page finishes loading or the wait in NavigateAndWait2 times out.
        Call NavigateAndWait2(MapWebBrowser, str_msmsms)

    End Sub

    Private Sub NavigateAndWait2(ByVal wb_이름 As System.Windows.Forms.WebBrowser, ByVal Url_주소 As String)
        _mapBrowser = wb_이름
        ' The flag is cleared before subscribing, so a completion left over from an earlier load
        ' cannot end this wait early.
        _isArchived = False
        AddHandler _mapBrowser.DocumentCompleted, AddressOf OnMapDocumentCompleted

        _mapBrowser.DocumentText = Url_주소

        Dim timeout As Integer = 0

        ' DoEvents lets the DocumentCompleted event run on this same UI thread while the loop
        ' polls. After 501 passes of 10 ms, about five seconds plus event time, the loop gives up
        ' even if the page never completed.
        While _isArchived = False
            timeout += 1
            System.Threading.Thread.Sleep(10)
            System.Windows.Forms.Application.DoEvents()
            If timeout > 500 Then Exit While
        End While
        ' Detaches the handler on the timeout path too, so a later completion does not set the
        ' flag for another load.
        RemoveHandler _mapBrowser.DocumentCompleted, AddressOf OnMapDocumentCompleted
        _isArchived = False


    End Sub

    Private Sub OnMapDocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs)
        ' DocumentCompleted can fire more than once, for example for frames, so the flag is set
        ' only when the whole document is complete.
        If _mapBrowser.ReadyState = WebBrowserReadyState.Complete Then
            _isArchived = True
            RemoveHandler _mapBrowser.DocumentCompleted, AddressOf OnMapDocumentCompleted
        End If
    End Sub


    ''' <summary>
    ''' Builds g_DANGOL_DESSND from the form's inputs for fare mode 0, 1 or 2; other values leave it
    ''' unchanged. Any checked prepaid box takes priority over the coupon box, and with neither
    ''' checked no payment text is added.
    ''' </summary>
    Public Sub 목적지추가내용_선결제_쿠폰결제_목적지추가확인_고정요금제(ByVal I_요금제방식 As Integer)


        Select Case I_요금제방식

            Case 0


                Dim Str_방식111 As String = ""

                If ShowAllCheckBox.Checked = True Then
                    Str_방식111 = " 선결제"
                Else
                    If DefaultCheckBox.Checked = True Then
                        Str_방식111 = " 쿠폰결제"
                    End If

                End If


                ' With no search text, the two copy/add branches differ only in the spaces around
                ' the separator.
                If SearchTextBox.Text.Trim = "" Then
                    If g_CopyOrAdd_Number = 1 Then
                        g_DANGOL_DESSND = TextBox9.Text & " ㅡ 목적지추가 " & Str_방식111
                    Else
                        g_DANGOL_DESSND = TextBox9.Text & "ㅡ목적지추가 " & Str_방식111
                    End If

                Else

                    If g_CopyOrAdd_Number = 1 Then
                        g_DANGOL_DESSND = TextBox9.Text & "ㅡ목적지추가(" & Trim(SearchTextBox.Text) & Str_방식111
                    Else
                        g_DANGOL_DESSND = TextBox9.Text & "ㅡ목적지추가(" & Trim(SearchTextBox.Text) & Str_방식111
                    End If
                End If

                ' Mid keeps characters 1 through 180, so a 200-character result is cut to its
                ' first 180 characters.
                If Len(g_DANGOL_DESSND) > 180 Then g_DANGOL_DESSND = Mid(g_DANGOL_DESSND, 1, 180)

            Case 1


                Dim Str_방식12 As String = ""

                If GetCheckBox02().Checked = True Then
                    Str_방식12 = " 선결제"
                Else
                    If GetCheckBox01().Checked = True Then
                        Str_방식12 = " 쿠폰결제"
                    End If

                End If

                ' Mode 1 puts the selected dong first. For example, dong "역삼동", lot "12", no store
                ' code or location and coupon checked gives "역삼동ㅡ목적지추가 12 쿠폰결제".
                Dim Str_date As String = DestinationDongComboBox.Text

                If StoreCodeTextBox.Text.Trim = "" Then
                    If LocationInput.Text.Trim = "" Then
                        g_DANGOL_DESSND = Str_date & "ㅡ목적지추가 " & DestinationLotNumberTextBox.Text & Str_방식12
                    Else
                        g_DANGOL_DESSND = Str_date & "ㅡ목적지추가 " & DestinationLotNumberTextBox.Text & "ㅡ" & LocationInput.Text.Trim & "ㅡ" & Str_방식12
                    End If

                Else
                    If LocationInput.Text.Trim = "" Then
                        g_DANGOL_DESSND = Str_date & "ㅡ목적지추가 " & DestinationLotNumberTextBox.Text & "ㅡ" & Trim(StoreCodeTextBox.Text) & Str_방식12
                    Else
                        g_DANGOL_DESSND = Str_date & "ㅡ목적지추가 " & DestinationLotNumberTextBox.Text & "ㅡ" & Trim(StoreCodeTextBox.Text) & "ㅡ" & LocationInput.Text.Trim & "ㅡ" & Str_방식12
                    End If

                End If

                If Len(g_DANGOL_DESSND) > 180 Then g_DANGOL_DESSND = Mid(g_DANGOL_DESSND, 1, 180)

            Case 2


                Dim Str_방식33 As String = ""

                If GetCheckBox02().Checked = True Then
                    Str_방식33 = " 선결제"
                Else
                    If GetCheckBox01().Checked = True Then
                        Str_방식33 = " 쿠폰결제"


                    End If
                End If


                ' Mode 2 leaves out the dong and the "목적지추가" label and starts with the lot number,
                ' adding store code and location only when they are not blank.
                If StoreCodeTextBox.Text.Trim = "" Then
                    If LocationInput.Text.Trim = "" Then
                        g_DANGOL_DESSND = DestinationLotNumberTextBox.Text & Str_방식33
                    Else
                        g_DANGOL_DESSND = DestinationLotNumberTextBox.Text & "ㅡ" & LocationInput.Text.Trim & Str_방식33
                    End If
                Else
                    If LocationInput.Text.Trim = "" Then
                        g_DANGOL_DESSND = DestinationLotNumberTextBox.Text & "ㅡ" & Trim(StoreCodeTextBox.Text) & Str_방식33
                    Else
                        g_DANGOL_DESSND = DestinationLotNumberTextBox.Text & "ㅡ" & Trim(StoreCodeTextBox.Text) & "ㅡ" & LocationInput.Text.Trim & Str_방식33
                    End If


                End If

                ' In copy mode the stored destination code and last search text replace the two
                ' values that 초기지도그리기준비 uses for the marker position.
                If g_CopyOrAdd_Number = 1 Then

                    DestinationCoordinate = _destinationCode
                    DetailAddress = _lastSearchText

                End If


                If Len(g_DANGOL_DESSND) > 180 Then g_DANGOL_DESSND = Mid(g_DANGOL_DESSND, 1, 180)


        End Select



    End Sub



    ''' <summary>
    ''' Checking either box clears the other, but unchecking changes nothing, so both can end up
    ''' unchecked.
    ''' </summary>
    Private Sub OnFirstOptionCheckedChanged(sender As Object, e As EventArgs)

        If ShowAllCheckBox.Checked = True Then
            DefaultCheckBox.Checked = False
        Else

        End If
    End Sub

    Private Sub OnSecondOptionCheckedChanged(sender As Object, e As EventArgs)

        If DefaultCheckBox.Checked = True Then
            ShowAllCheckBox.Checked = False
        Else

        End If


    End Sub


    ''' <summary>
    ''' A checked ActiveCheckBox builds the destination from the combo dong plus ResolvedAddress
    ''' with address type 0. Otherwise the last searched address is used with type 1.
    ''' </summary>
    Private Sub OnAddressSelectionMouseDown(sender As Object, e As MouseEventArgs)

        If ActiveCheckBox.Checked = True Then
            g_DestAddr = DestinationDongComboBox.Text & " " & ResolvedAddress
            g_DAUM_ADDR_TYPE = 0
            g_DEST_NAME = 1

        Else
            g_DestAddr = LastSearchAddress
            g_DAUM_ADDR_TYPE = 1
            g_DEST_NAME = 1
        End If

        ' pointChange receives the origin dong and g_SelectedAddr, not the g_DestAddr set just
        ' above.
        Call RecordLoader.pointChange(g_ORIG_DONG, g_SelectedAddr, g_DAUM_ADDR_TYPE, 1)


    End Sub

    ''' <summary>
    ''' The flag is reset first, so a dong without the mark never keeps an earlier True.
    ''' </summary>
    Public Sub 선택된_동이름에_별표_추가할증이_있는지검사한다()
        Dim Str_동명 As String = ""
        Dim Int_str_Len As Integer = 0

        g_ADD_MARK_Dong_USE = False

        If DestinationDongComboBox.Text = "" Or DestinationDongComboBox.Text = "실명특정" Then

        Else
            Str_동명 = Trim(DestinationDongComboBox.Text)

            Int_str_Len = Len(Trim(DestinationDongComboBox.Text))

            ' A trailing "*" marks the surcharge. For example, "역삼동*" has length 4 and character 4
            ' is "*", so the flag is set. One-character names are never checked.
            If Int_str_Len > 1 Then
                If Mid(Str_동명, Int_str_Len, 1) = "*" Then

                    g_ADD_MARK_Dong_USE = True

                    Call RecordLoader.동이름_주소_번지구분하기(Str_동명, g_SelectedAddr)

                End If

            Else

            End If


        End If

    End Sub

    ''' <summary>
    ''' Each time this handler runs, the map becomes one pixel shorter.
    ''' </summary>
    Private Sub ShrinkMapHeightByOne(sender As Object, e As EventArgs)
        MapWebBrowser.Height = MapWebBrowser.Height - 1
    End Sub

    ''' <summary>
    ''' Restores the post-search layout: the dealer panel is hidden, the external address panel and
    ''' lot number box are shown, the region buttons are resized with 40, and the day option is
    ''' selected.
    ''' </summary>
    Public Sub 검색후_화면정리()

        GetDealerPanel().Visible = False

        Panel_외부주소.Visible = True
        지역선택버턴자동조절(40)

        DestinationLotNumberTextBox.Visible = True

        GetDayRadio().Checked = True

        IsSearchSuppressed = False


    End Sub

    ''' <summary>
    ''' The first DestinationDongComboBox item found anywhere in the address wins, in list order. The lot number
    ''' is the rest of the address from that point, with every copy of the name removed and trimmed.
    ''' For example, "강남구 역삼동 123-4" with item "역삼동" gives "역삼동" and "123-4". If nothing matches,
    ''' both outputs stay empty.
    ''' </summary>
    Public Sub 동이름_주소_번지구분하기(ByVal S_주소 As String, ByRef S_구분된동이름 As String, ByRef S_구분된번지 As String)
        S_구분된동이름 = ""
        S_구분된번지 = ""

        Dim S_아이템 As Integer
        Dim InstrLacation222 As Integer
        Dim aa_str As String

        For S_아이템 = 0 To DestinationDongComboBox.Items.Count - 1
            InstrLacation222 = InStr(S_주소, DestinationDongComboBox.Items(S_아이템))

            If InstrLacation222 > 0 Then
                S_구분된동이름 = DestinationDongComboBox.Items(S_아이템)

                aa_str = ""
                ' The Mid length Len - pos + 1 takes everything from the match position to the end
                ' of the address.
                S_구분된번지 = Trim(Replace(Mid(S_주소, InstrLacation222, Len(S_주소) - InstrLacation222 + 1), S_구분된동이름, aa_str))
                Exit Sub

            End If
        Next S_아이템


    End Sub

    Public Sub 동이름_주소_번지구분하기()
        ' Sets the updating flag before the combo text is written; it stays set when this method
        ' returns.
        IsComboUpdating = True

        DestinationDongComboBox.Text = g_DES_DONG


        Dim InstrLacation222 As Integer
        ' If g_DES_DONG does not occur in the full address, InStr returns 0 and Mid raises an
        ' ArgumentException, because its start must be at least 1.
        InstrLacation222 = InStr(g_DestFullAddr, g_DES_DONG)

        Dim aa_str As String
        aa_str = ""
        g_DEST_BEONJI = Trim(Replace(Mid(g_DestFullAddr, InstrLacation222, Len(g_DestFullAddr) - InstrLacation222 + 1), g_DES_DONG, aa_str))
        DestinationLotNumberTextBox.Text = g_DEST_BEONJI
    End Sub
    ''' <summary>
    ''' Because the argument is reset to 0, the first layout always applies. For example, with
    ''' g_List_Number 150 the top is 200 and the height is MapPanel.Height minus 230 (175 + 5 + 25 +
    ''' 25).
    ''' </summary>
    Public Sub wwwmap지도위치정하기(ByVal I_설정 As Integer)

        I_설정 = 0

        Dim top_height As Integer = 0
        Dim Button_height As Integer = 0

        If g_List_Number > 100 Then
            top_height = 40
            Button_height = 25
        End If

        If I_설정 = 0 Then

            MapWebBrowser.Top = 160 + top_height
            MapWebBrowser.Height = MapPanel.Height - 175 - 5 - Button_height - Button_height
        Else
            MapWebBrowser.Top = 30 + top_height
            MapWebBrowser.Height = MapPanel.Height - 46 - 5 - Button_height - Button_height

        End If

    End Sub


    ''' <summary>
    ''' Prepares the controls for destination display: it hides the second location grid, the dealer
    ''' panel and the add-content button, and clears the Enter-key action.
    ''' </summary>
    Public Sub 목적지표시_일경우_필요한_버턴초기화()

        If GetLocationGrid2().Visible = True Then
            GetLocationGrid2().Visible = False
        End If

        If CheckBox30.Visible = True Then

        Else
            CheckBox30.Visible = True
        End If

        g_ENTER_KEY_ACTION = False


        If GetDealerPanel().Visible = False Then

        Else
            GetDealerPanel().Visible = False

        End If

        btn_추가내용.Visible = False

        ' The header is shown only if the flag was already True on entry. The flag is then set, so
        ' the first call after it was cleared leaves the header hidden and later calls show it.
        If _isAddressValid = True Then
            HeaderPanel.Visible = True
        End If
        _isAddressValid = True

        HeaderPanel.BringToFront()

    End Sub


    ''' <summary>
    ''' The button and the menu item take the same path: input mode 1, then open the input panel.
    ''' </summary>
    Private Sub OnAddButtonClick(sender As Object, e As EventArgs)

        _inputMode = 1
        Call 추가내용_입력창_열리기()

    End Sub

    Private Sub OnAddMenuItemClick(sender As Object, e As EventArgs)

        _inputMode = 1

        Call 추가내용_입력창_열리기()

    End Sub

    ''' <summary>
    ''' The filter panel takes the map's place; the map stays hidden until other code shows it
    ''' again.
    ''' </summary>
    Public Sub 추가내용_입력창_열리기()

        MapWebBrowser.Visible = False
        ExportButton2.Width = 151


        If FilterPanel.Visible = True Then

        Else

        End If

        FilterPanel.Visible = True


    End Sub

End Class
End Namespace
