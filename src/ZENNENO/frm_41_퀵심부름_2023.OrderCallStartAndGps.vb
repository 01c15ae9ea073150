Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Dim DepartureLongitude As String

    Private Sub HighlightFieldsOnEnter(sender As Object, e As EventArgs)
        GetSidePanel().BackColor = Color.Yellow
        GetSearchBox().BackColor = Color.Yellow
    End Sub

    Private Sub ResetFieldHighlights(sender As Object, e As EventArgs)
        GetSidePanel().BackColor = Color.White
        GetSearchBox().BackColor = Color.White
    End Sub

    Private Sub OnDestinationSearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = 13 Then
            DestinationLongitude = ""
            DestinationLatitude = ""
            심부름전화번호_검색후_화면표시_201608(Me.NoteInput.Text.Trim, 1)
            PickupInput.Focus()
        End If
    End Sub


    Private Sub OnCustomerPhoneKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = 13 Then
            DestinationLongitude = ""
            DestinationLatitude = ""
            심부름전화번호_검색후_화면표시_201608(Me.GetPhoneBox().Text.Trim, 3)
        End If
    End Sub

    Private Sub OnWaypointSearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = 13 Then
            ContactPhone = ""
            DestinationLongitude2 = ""
            심부름전화번호_검색후_화면표시_201608(Me.GetCommentBox().Text.Trim, 4)
        End If
    End Sub

    Private Sub OnHideRequested(sender As Object, e As EventArgs)

        Me.Hide()
    End Sub

    Public Sub 심부름_목적지호출하기20160810_XX()
        If AppSettings.Defaults.RetryCount = 1 Then

        Else

        End If
        심부름호출하기_201608()
        CallId = 0
        CountValue3 = 0

    End Sub


    Public Sub 심부름호출하기_201608()
        Dim sInsSql As String
        Dim S_저장값_ID As Integer
        Dim sMessage As String
        Dim iii As Integer
        Dim sOrgTel As String
        Dim sDestTel As String

        Dim sSQDateTime As String
        sSQDateTime = DataAccess2.ServerRegistry.Database.GetSqlDateTime()


        sInsSql = ""
        iii = 0
        sOrgTel = ""
        sDestTel = ""

        AppGlobals.GlobalState.IsConfirmed2 = False

        If AppGlobals.GlobalState.IsConfirmed2 Then

        Else
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1155568)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1155610)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1155806)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1155822)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1155838)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1155906)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1155952)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1155978) & sSQDateTime & StringTable.StringTable.GetResourceString(1155984)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1155992)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156004) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1156010)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156018) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1156024)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156032) & AppGlobals.GlobalState.StateText1 & StringTable.StringTable.GetResourceString(1156038)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156046) & AppGlobals.GlobalState.StateText2 & StringTable.StringTable.GetResourceString(1156052)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156060)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156088) & DestinationLongitude2 & StringTable.StringTable.GetResourceString(1156094)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156102) & ContactPhone & StringTable.StringTable.GetResourceString(1156108)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156118) & sOrgTel & StringTable.StringTable.GetResourceString(1156124)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156134)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156148) & iii & StringTable.StringTable.GetResourceString(1156154)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156160) & AppGlobals.GlobalState.StateText3 & StringTable.StringTable.GetResourceString(1156168)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156176) & AppGlobals.GlobalState.StateText4 & StringTable.StringTable.GetResourceString(1156184)

            S_저장값_ID = 0
            sMessage = ""
            sMessage = StringTable.StringTable.GetResourceString(1156192)
            sMessage = sMessage & StringTable.StringTable.GetResourceString(1156280)
            sMessage = sMessage & StringTable.StringTable.GetResourceString(1156352) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1156384) & AppGlobals.GlobalState.CustomerName & StringTable.StringTable.GetResourceString(1156416)
            S_저장값_ID = CInt(Val(StringTable.StringTable.GetResourceString(1156454) & DataAccess2.ServerRegistry.Database.GetOneValue(sMessage)))

            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156460) & S_저장값_ID & StringTable.StringTable.GetResourceString(1156468)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156476) & AppGlobals.GlobalState.StateNumber & StringTable.StringTable.GetResourceString(1156484)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156492) & AppGlobals.GlobalState.StateNumber & StringTable.StringTable.GetResourceString(1156500)
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156508) & Me.AddressInput.Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1156516)        ' 출발지주소     2020-05-15
            sInsSql = sInsSql & StringTable.StringTable.GetResourceString(1156524)
        End If

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(sInsSql) = -1 Then
        Else
            MsgBox("배차대기목록에 입력시 오류입니다.", MsgBoxStyle.Critical)
        End If


        DataAccess2.ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(1156580))

        ItemNotification.ItemNotifier.NotifyItems(sSQDateTime)

    End Sub


    Private Sub ClearPhoneHighlights(sender As Object, e As EventArgs)          '20160215
        Me.GetFooterPanel().BackColor = Color.White
        Me.GetPhoneBox().BackColor = Color.White
    End Sub

    Private Sub ClearWaypointHighlights(sender As Object, e As EventArgs)      '20160215
        Me.GetListPanel().BackColor = Color.White
        Me.GetCommentBox().BackColor = Color.White
    End Sub


    '2020년 1월 18일 수정
    Private Sub OnSearchModeChanged(sender As Object, e As EventArgs)
        Select Case Me.GetMainTabControl().SelectedIndex
            Case 0
            Case 2

        End Select
    End Sub

    Private Sub CancelCloseAndHide(sender As Object, e As FormClosingEventArgs)
        If e.CloseReason = System.Windows.Forms.CloseReason.ApplicationExitCall OrElse e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown Then Return
        e.Cancel = True

        CallId = 0
        CountValue3 = 0

        Me.NoteInput.Text = ""

        If Me.GetMainTabControl().SelectedIndex = 2 Then
            Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()

        End If

        Me.Hide()
    End Sub

    Private Sub ResetAndShow(sender As Object, e As EventArgs)
        CallId = 0
        Me.Show()
    End Sub

    Private Sub InitializeOnLoad(sender As Object, e As EventArgs)
        CancelButton3().Text = "콜센터"
        주문호출_시작()
        거리요금설정_읽어오기()
    End Sub

    Public Sub 주문호출_시작()


        Me.SuspendLayout()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor


        Dim S_title고객명 As String
        S_title고객명 = ""

        If AppGlobals.GlobalState.ShowCustomerName = True Then
            S_title고객명 = "     [고객명 : " & AppGlobals.GlobalState.CustomerName & "]"
        Else
            S_title고객명 = ""
        End If


        If AppGlobals.GlobalState.CallerNumber = "tel:01012345678" Then

        Else

            Me.Text = "퀵 심부름 : " & AppGlobals.GlobalState.DatabaseName & "" & S_title고객명
        End If

        StatusMonitor.StatusProbe.Start()


        Dim rect As Rectangle
        Dim mainMonitorWidth As Integer

        rect = System.Windows.Forms.Screen.PrimaryScreen.Bounds()

        mainMonitorWidth = rect.Width

        Me.Hide()
        CoInternetSetFeatureEnabled(Flag21, _
                                2, _
                                True)

        GetPreviewBrowser().ObjectForScripting = New ScriptInterface
        GetSenderMapBrowser().ObjectForScripting = New ScriptInterface
        GetPickupLocationBrowser().ObjectForScripting = New ScriptInterface
        GetDestinationLocationBrowser().ObjectForScripting = New ScriptInterface


        심부름_Q_고객DB읽어오기()  '20160127


        Me.Show()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResumeLayout()

        심부름_초기화면_위치지정20160809()

        기사읽어오기()

    End Sub

    Private Sub ResetDepartureSearch(sender As Object, e As EventArgs)
        심부름_출발지_검색초기화()
    End Sub

    Private Sub ResetDestinationSearch(sender As Object, e As EventArgs)
        심부름_도착지_검색초기화()
    End Sub

    Private Sub OnCustomerSearchKeyUp(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        If e.KeyCode = Keys.ProcessKey Then
        Else
            Me._lastSearchText = GetSearchTextBox().Text
        End If

        If Me._lastSearchText.Length > 1 Then
            Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()
        End If

    End Sub


    '2020-07-06
    Private Sub HideCustomerList(sender As Object, e As EventArgs)  '2020-07-08
        GetCanvasPanel().Visible = False
    End Sub

    Public Sub Q_GPS도착지검색하기(I_검색종류 As Integer)
        Dim s도착지주소 As String

        '------------------------------------2020-05-15
        Dim s좌표위도 As String
        Dim s좌표경도 As String
        Dim s중앙_좌표 As String
        Dim j As Integer

        s도착지주소 = ""
        Select Case I_검색종류
            Case 0
                If SearchBox().Text = "" Then Exit Sub
                s도착지주소 = SearchBox().Text

            Case 1
                If GetAddressBox().Text = "" Then Exit Sub
                s도착지주소 = GetAddressBox().Text

            Case 2

                If AddressInput.Text = "" Then Exit Sub

                s도착지주소 = AddressInput.Text

        End Select

        s좌표위도 = ""
        s좌표경도 = ""

        s중앙_좌표 = ContentLookup.ContentFetcher.FetchCoordinates(s도착지주소, "", "", "", "", "", "")

        s좌표위도 = App.Configuration.RecordLoader.ExtractValue(s중앙_좌표, "위도=", "")
        s좌표경도 = App.Configuration.RecordLoader.ExtractValue(s중앙_좌표, "경도=", "")

        If s좌표위도 = "" Or s좌표경도 = "" Then
            MsgBox("도착지 위치를 찾을 수 없습니다." & vbCrLf & vbCrLf & _
                            "지도에서 직접 입력해 주시기 바랍니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Select Case I_검색종류

            Case 0

                If FlagValue19 Then


                    DeliveryPhone = MAPCoordinate520(s좌표위도)
                    DepartureLongitude = MAPCoordinate520(s좌표경도)

                    DepartureAddress = SearchBox().Text
                    ContactTextBox.Text = DepartureAddress

                Else
                    DeliveryPhone = MAPCoordinate520(s좌표위도)
                    DepartureLongitude = MAPCoordinate520(s좌표경도)

                    DepartureAddress = SearchBox().Text

                End If

            Case 1
                DestinationLatitude = MAPCoordinate520(s좌표위도)
                DestinationLongitude = MAPCoordinate520(s좌표경도)

            Case 2
                DestinationLongitude2 = MAPCoordinate520(s좌표위도)
                ContactPhone = MAPCoordinate520(s좌표경도)

        End Select

        Q_심부름_퀵_Q_도착지_지도표시_20230602(I_검색종류)

    End Sub

    Public Sub 지도출발_도착거리표시하기(wwwMapArg As System.Windows.Forms.WebBrowser, s상점위도 As String, s상점경도 As String, s목적지위도 As String, s목적지경도 As String, s거리문자열 As String, B_붉은핀 As Boolean)
        Dim s경도위도 As String
        Dim s스크립트명령실행문 As String
        Dim s대체스크립트 As String
        Dim s요금문구 As String

        Dim s_안내문구 As String

        s경도위도 = "verifyLocation(" & MAPNormalizeCoordinates(s상점위도) & StringTable.StringTable.GetResourceString(1156978)
        s경도위도 += ", " & MAPNormalizeCoordinates(s상점경도) & StringTable.StringTable.GetResourceString(1157012)
        s경도위도 += ", " & MAPNormalizeCoordinates(s목적지위도) & StringTable.StringTable.GetResourceString(1157046)
        s경도위도 += ", " & MAPNormalizeCoordinates(s목적지경도) & StringTable.StringTable.GetResourceString(1157080)
        s경도위도 = s경도위도 & ", '" & s거리문자열.Trim & "'"

        s스크립트명령실행문 = ""

        s_안내문구 = ""
        s요금문구 = StringTable.StringTable.GetResourceString(1157132)
        s_안내문구 = "<font color='#6B4F82'><strong>버스 : </strong></font>" & _
                                                              "<font></font>" & _
                                                              s거리문자열 & _
                                             "<font color='#6B4F82'><strong>&nbsp 요금 : </strong></font>" & _
                                                              s요금문구 & _
                                                              "<font color=red;><strong> 비포장</strong></font>"
        Try
            wwwMapArg.Document.InvokeScript("verfyLocation", New Object() {MAPNormalizeCoordinates(s상점위도), MAPNormalizeCoordinates(s상점경도), MAPNormalizeCoordinates(s목적지위도), MAPNormalizeCoordinates(s목적지경도), s거리문자열.Trim})
        Catch ex As Exception
            s대체스크립트 = "verfyLocation(" & MAPNormalizeCoordinates(s상점위도.Trim) & ", " & MAPNormalizeCoordinates(s상점경도.Trim) & ", " & MAPNormalizeCoordinates(s목적지위도.Trim) & ", " & MAPNormalizeCoordinates(s목적지경도.Trim) & ", '" & s거리문자열 & "', " & wwwMapArg.Width - 5 & ", " & wwwMapArg.Height - 5
            NavigateAndWaitForPage(wwwMapArg, s대체스크립트)        '20160913
        End Try
    End Sub

    Private Sub OnCustomerSearchSelected(sender As Object, e As EventArgs)
        HeaderPanel2().Visible = False
        If GetInputTextBox01().Text.Trim <> "" Then
            GetSearchTextBox().Text = GetInputTextBox01().Text
        Else
            GetSearchTextBox().Text = ""
        End If
        심부름_Q_고객DB읽어오기()
        CustomerListIndex = 0

        GetCanvasPanel().Visible = True

        Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()

    End Sub

    Private Sub MoveBoxUp(sender As Object, e As EventArgs)
        GetSenderMapBrowser().Top = GetSenderMapBrowser().Top + 1
        GetClearButton2().Text = GetSenderMapBrowser().Top
    End Sub

    Private Sub MoveBoxDown(sender As Object, e As EventArgs)
        GetSenderMapBrowser().Top = GetSenderMapBrowser().Top - 1
        GetCloseButton2().Text = GetSenderMapBrowser().Top
    End Sub
End Class
End Namespace
