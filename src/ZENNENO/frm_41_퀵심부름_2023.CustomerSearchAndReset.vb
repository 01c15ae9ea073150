' Handles customer lookup, field filling and input reset for the errand and quick-delivery screen.
' 심부름_Q_고객DB읽어오기 loads the customer table into ErrandGrid, normalizes its phone columns and builds
' autocomplete lists. 심부름전화번호_검색후_화면표시_201608 then scans that grid to fill departure or
' destination fields and coordinates, and draws the map. 선택자료넣기 copies a chosen order or
' search-result row into the form and reads extra info through 고객추가정보_읽어오기20230819, and
' OnRequestConfirmed pushes the edited detail fields back into shared state. Q_입력변수_초기화 clears the
' boxes and shared fields, and the mode handlers switch IndexValue11 between 0, 1 and 2 before
' re-running the search extraction.
Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits Form

    ''' <summary>
    ''' Set from column 18 of the selected row in 선택자료넣기 and later copied into DestinationLongitude
    ''' by OnRequestConfirmed.
    ''' </summary>
    Private DeliveryCoordinate As String

    '20160809
    Private Sub HideSearchPanel(sender As Object, e As EventArgs)
        ' Only hides the panel; the values it showed stay in their boxes.
        GetContentPanel2.Visible = False
    End Sub
    Private Sub HideDetailPanel(sender As Object, e As EventArgs)
        GetCanvasPanel.Visible = False
    End Sub

    ''' <summary>
    ''' The three mode handlers share one pattern: clicking the mode that is already active does
    ''' nothing, otherwise IndexValue11 takes the new mode and the extraction query runs again.
    ''' </summary>
    Private Sub OnModeOneClick(sender As Object, e As EventArgs)
        '콜 등록시 e입력함
        If IndexValue11 = 1 Then ' 그냥 나갈때 에러 있음

        Else
            IndexValue11 = 1
            ' Only mode 1 captures the search text into _lastSearchText; modes 0 and 2 leave it
            ' unchanged.
            _lastSearchText = GetSearchTextBox.Text

            Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()
        End If
    End Sub
    Private Sub OnModeZeroClick(sender As Object, e As EventArgs)
        '콜 등록시 e입력함
        If IndexValue11 = 0 Then ' 그냥 나갈때 에러 있음

        Else
            IndexValue11 = 0

            Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()

        End If
    End Sub
    Private Sub OnModeTwoClick(sender As Object, e As EventArgs)
        '콜 등록시 e입력함
        If IndexValue11 = 2 Then ' 그냥 나갈때 에러 있음

        Else
            IndexValue11 = 2

            Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()
        End If
    End Sub

    Private Sub OnResetClick(sender As Object, e As EventArgs)

        Q_입력변수_초기화()

    End Sub


    ''' <summary>
    ''' Clears every input box, the shared customer and call strings, the charge and the selected
    ''' id, resets the delivery buttons and hides both location browsers.
    ''' </summary>
    Sub Q_입력변수_초기화()

        GetNoteBox.Text = ""
        GetInputTextBox01.Text = ""
        GetInputTextBox02.Text = ""
        GetInputTextBox03.Text = ""
        SearchTextBox.Text = ""
        GetCommentBox.Text = ""
        GetSearchBox.Text = ""
        get_PickupInput.Text = ""
        get_AddressInput.Text = ""
        GetPhoneBox.Text = ""
        get_NoteInput.Text = ""
        GetAddressBox.Text = ""
        GetNoteBox.Text = ""
        DetailBox.Text = ""

        ' These controls are cast to TextBox before clearing, so the cast throws
        ' InvalidCastException if one is not a TextBox.
        CType(GetDistanceSurchargeInput, TextBox).Text = ""
        CType(GetWaitingSurchargeInput, TextBox).Text = ""
        CType(GetOtherSurchargeInput, TextBox).Text = ""
        CType(GetDeliveryFeeInput, TextBox).Text = ""
        TotalAmountLabel.Text = ""
        GetNotesRichTextBox.Text = ""
        GetHintBox.Text = ""


        CustomerPhone1 = ""
        CustomerPhone2 = ""
        CustomerPhone3 = ""
        CustomerPhone4 = ""
        DeliveryMemo = ""
        CallRecordKey = ""

        DeliveryOptionLabel = ""
        DispatchOptionLabel = ""
        DeliveryKindLabel = ""
        PaymentNote = ""

        DeliveryMemo = ""
        CallRecordKey = ""
        ' ChargeAmount and SelectedCustomerId go back to numeric zero, while the other shared
        ' fields go back to empty strings.
        ChargeAmount = 0
        ExtraFilterText = ""
        SelectedCustomerId = 0

        Call 배송버턴_초기화()

        ' These boxes are cleared again after 배송버턴_초기화, so any text that call might write into
        ' them ends up empty.
        get_NoteInput.Text = ""
        GetPhoneBox.Text = ""
        GetAddressBox.Text = ""
        GetNoteBox.Text = ""

        get_PickupInput.Text = ""
        GetCommentBox.Text = ""
        get_AddressInput.Text = ""
        GetSearchBox.Text = ""


        ' Hiding both browsers keeps a map from the previous call off the cleared form.
        GetPickupLocationBrowser.Visible = False
        GetDestinationLocationBrowser.Visible = False
    End Sub

    Sub 심부름_Q_고객DB읽어오기()
        '20200630수정
        Dim myAdapter As System.Data.SqlClient.SqlDataAdapter
        Dim MyTable As DataTable

        ' FlagValue16 is set before the query and is not cleared in this method, so a second call
        ' returns at once. It is set even when the load fails, so a failed load is not retried
        ' here.
        If FlagValue16 = True Then
            Exit Sub
        End If
        FlagValue16 = True

        Dim Sqlconn As New SqlClient.SqlConnection
        Dim dr_temp As SqlClient.SqlDataReader = Nothing


        Dim Strsql As String = ""

        ' Selects twelve columns from the table named by DatabaseName, in ascending Index order.
        Strsql = Strsql & "    SELECT  "
        Strsql = Strsql & "[Index],[Name]"
        Strsql = Strsql & ",[Tel],[Company],[SourceAddress],[AddressBk]"
        Strsql = Strsql & ",[RecipientAddress],[RecipientName]"
        Strsql = Strsql & ", [RecipientCompany] ,[RecipientTel]"
        Strsql = Strsql & ", [LandLordTel] ,[LandLordName]"
        Strsql = Strsql & "    FROM " & AppGlobals.GlobalState.DatabaseName & ""
        Strsql = Strsql & "    order by [Index] asc"

        ' GetDatatable fills CustomerAdapter and CustomerTable and returns False on failure. Only
        ' on success is the table bound to ErrandGrid and the autocomplete lists built.
        If DataAccess2.ServerRegistry.Server01.GetDatatable(Strsql, CustomerAdapter, CustomerTable) = False Then
            MessageBox.Show("홈페이지에서 고객 자료를 읽는중 오류가 발생했습니다.")

        Else

            '화면에 표시하기 

            ErrandGrid.DataSource = CustomerTable

            ' acs collects normalized phone numbers. acs1 collects column 3 values from rows whose
            ' column 2 is not empty.
            Dim acs As New AutoCompleteStringCollection 'A/C에 사용할 문자열 모음
            Dim acs1 As New AutoCompleteStringCollection 'A/C에 사용할 문자열 모음
            Dim kk As String
            Dim jj As Integer

            If ErrandGrid.RowCount > 0 Then
                For jj = 0 To ErrandGrid.RowCount - 1 '컬럼의 자료 읽기 
                    ' For each row, a non-empty column 10 value is passed to 심부름_전화번호_정리하기, and
                    ' whatever kk holds afterwards is written to column 11 and added to acs.
                    ' Columns 13 and 14 repeat this below.
                    kk = "" & ErrandGrid.Rows(jj).Cells(10).Value.ToString
                    If kk <> "" Then
                        심부름_전화번호_정리하기(kk)
                        ErrandGrid.Rows(jj).Cells(11).Value = kk
                        acs.Add(kk)
                    End If
                    kk = "" & ErrandGrid.Rows(jj).Cells(13).Value.ToString
                    If kk <> "" Then
                        심부름_전화번호_정리하기(kk)
                        ErrandGrid.Rows(jj).Cells(14).Value = kk
                        acs.Add(kk)
                    End If
                    If "" & ErrandGrid.Rows(jj).Cells(2).Value.ToString <> "" Then
                        acs1.Add(ErrandGrid.Rows(jj).Cells(3).Value.ToString)
                    End If
                Next jj
            End If
            ' The pickup and note inputs offer phone suggestions, and the phone and comment boxes
            ' offer the column-3 list.
            get_PickupInput.AutoCompleteCustomSource = acs
            get_NoteInput.AutoCompleteCustomSource = acs
            GetPhoneBox.AutoCompleteCustomSource = acs1
            get_PickupInput.AutoCompleteCustomSource = acs
            GetCommentBox.AutoCompleteCustomSource = acs1


        End If


    End Sub
    ''' <summary>
    ''' I_종류 decides which columns are matched and which fields are filled. Kinds 1 and 2 match
    ''' column 5 or 10, kind 3 matches column 6, kind 4 matches nothing, and any other kind matches
    ''' column 5 or 10 as direct entry. The first matching row wins: if rows 0 and 3 both match,
    ''' only row 0 fills the fields.
    ''' </summary>
    Sub 심부름전화번호_검색후_화면표시_201608(s_검색할내용 As String, I_종류 As Integer)

        ' The kind is kept in IndexValue9 so that code outside this method can see which side was
        ' last searched.
        IndexValue9 = I_종류 '출발지 도착지 
        Dim kk As Integer
        Dim I_대체 As String
        Dim S_주소구분 As String
        Dim I_뒷주소 As Integer
        Dim jj As Integer

        If ErrandGrid.RowCount > 0 Then
            For jj = 0 To ErrandGrid.RowCount - 1

                Select Case I_종류
                    Case 1, 2

                        ' The comparison trims the cell but not s_검색할내용, so a search value with
                        ' surrounding spaces never matches.
                        If ErrandGrid.Rows(jj).Cells(5).Value.ToString.Trim = s_검색할내용 _
                            Or ErrandGrid.Rows(jj).Cells(10).Value.ToString.Trim = s_검색할내용 Then
                            If I_종류 = 1 Then
                                GetPhoneBox.Text = ErrandGrid.Rows(jj).Cells(6).Value.ToString.Trim
                                GetAddressBox.Text = ErrandGrid.Rows(jj).Cells(8).Value.ToString.Trim
                                GetNoteBox.Text = ErrandGrid.Rows(jj).Cells(11).Value.ToString.Trim
                                Latitude = ErrandGrid.Rows(jj).Cells(4).Value.ToString.Trim
                                Longitude = ErrandGrid.Rows(jj).Cells(12).Value.ToString.Trim

                                ' Because Or is used, one blank half replaces both coordinates
                                ' with the defaults, e.g. Latitude "37.5" with a blank Longitude
                                ' becomes the default pair.
                                If Latitude = "" Or Longitude = "" Then
                                    Latitude = AppGlobals.GlobalState.DefaultLatitude
                                    Longitude = AppGlobals.GlobalState.DefaultLongitude

                                End If
                                ' 여기서 지도를 먼저 가리킨다. 고객위치를
                                Q_심부름_퀵_Q_도착지_지도표시_20230602(I_종류)

                                ' Kind 1 stores the resolved pair in DestinationLongitude and
                                ' DestinationLatitude, while kind 2 below stores it in
                                ' ContactPhone and DestinationLongitude2, so the two sides keep
                                ' separate targets.
                                DestinationLongitude = Latitude
                                DestinationLatitude = Longitude
                            Else
                                ' The destination side reads columns 15, 16, 9, 19 and 20 instead
                                ' of the departure columns.
                                GetCommentBox.Text = ErrandGrid.Rows(jj).Cells(15).Value.ToString.Trim
                                get_AddressInput.Text = ErrandGrid.Rows(jj).Cells(16).Value.ToString.Trim
                                GetSearchBox.Text = ErrandGrid.Rows(jj).Cells(9).Value.ToString.Trim
                                Latitude = ErrandGrid.Rows(jj).Cells(19).Value.ToString.Trim
                                Longitude = ErrandGrid.Rows(jj).Cells(20).Value.ToString.Trim

                                If Latitude = "" Or Longitude = "" Then
                                    Latitude = AppGlobals.GlobalState.DefaultLatitude
                                    Longitude = AppGlobals.GlobalState.DefaultLongitude

                                End If

                                Q_심부름_퀵_Q_도착지_지도표시_20230602(I_종류)

                                ContactPhone = Latitude
                                DestinationLongitude2 = Longitude
                            End If
                            Exit Sub
                        End If
                    Case 3
                        If ErrandGrid.Rows(jj).Cells(6).Value.ToString.Trim = s_검색할내용 Then
                        S_주소구분 = "" & ErrandGrid.Rows(jj).Cells(3).Value.ToString.Trim
                        If S_주소구분 <> "" Then
                            get_NoteInput.Text = ErrandGrid.Rows(jj).Cells(3).Value.ToString.Trim
                        Else ' 받는분 근처 주소 참고사항 오류 보정 
                            get_NoteInput.Text = ErrandGrid.Rows(jj).Cells(4).Value.ToString.Trim
                        End If
                        ' Address and note columns are chosen by names from StringTable resources
                        ' rather than by index.
                        GetAddressBox.Text = ErrandGrid.Rows(jj).Cells(StringTable.StringTable.GetResourceString(1158324)).Value.ToString.Trim
                        GetNoteBox.Text = ErrandGrid.Rows(jj).Cells(StringTable.StringTable.GetResourceString(1158332)).Value.ToString.Trim

                        Latitude = ErrandGrid.Rows(jj).Cells(19).Value.ToString.Trim
                        Longitude = ErrandGrid.Rows(jj).Cells(20).Value.ToString.Trim
                        If Latitude = "" Or Longitude = "" Then
                            Latitude = AppGlobals.GlobalState.DefaultLatitude
                            Longitude = AppGlobals.GlobalState.DefaultLongitude

                        End If
                        ' After the fallback this test fails only when the default coordinates are
                        ' empty too, and then the map is not drawn.
                        If Longitude <> "" And Latitude <> "" Then
                            Q_심부름_퀵_Q_도착지_지도표시_20230602(I_종류)
                        End If

                        DestinationLongitude = Latitude
                        DestinationLatitude = Longitude
                            Exit Sub
                        End If
                    ' Kind 4 matches nothing, so the loop runs to the end without changing any
                    ' field.
                    Case 4

                    ' Direct entry fills the pickup box from column 5 and both the address and
                    ' search boxes from column 15.
                    Case Else ' 직접입력
                        If ErrandGrid.Rows(jj).Cells(5).Value.ToString.Trim = s_검색할내용 _
                            Or ErrandGrid.Rows(jj).Cells(10).Value.ToString.Trim = s_검색할내용 Then
                        get_PickupInput.Text = ErrandGrid.Rows(jj).Cells(5).Value.ToString.Trim
                        get_AddressInput.Text = ErrandGrid.Rows(jj).Cells(15).Value.ToString.Trim
                        GetSearchBox.Text = ErrandGrid.Rows(jj).Cells(15).Value.ToString.Trim

                        Latitude = ErrandGrid.Rows(jj).Cells(19).Value.ToString.Trim
                        Longitude = ErrandGrid.Rows(jj).Cells(20).Value.ToString.Trim

                        If Latitude = "" Or Longitude = "" Then
                            Latitude = AppGlobals.GlobalState.DefaultLatitude
                            Longitude = AppGlobals.GlobalState.DefaultLongitude

                        End If

                        If Longitude <> "" And Latitude <> "" Then
                            Q_심부름_퀵_Q_도착지_지도표시_20230602(I_종류)
                        End If

                        ContactPhone = Latitude
                        DestinationLongitude2 = Longitude
                            Exit Sub
                        End If
                End Select
            Next jj
        End If
    End Sub

    ''' <summary>
    ''' FlagValue19 selects the source: get_OrderGrid fills the order boxes, and otherwise
    ''' GetResultsGrid fills the shared customer fields. Both branches set SelectedCustomerId from
    ''' column 25 and the coordinate and phone from columns 18 and 19.
    ''' </summary>
    Sub 선택자료넣기(i_rowindex As Integer)

        Dim S_전번 As String = ""
        Dim S_주소1 As String
        Dim S_주소2 As String

        If FlagValue19 Then
            S_전번 = InputTextBox.Text

            InputTextBox.Text = get_OrderGrid.Rows(i_rowindex).Cells(10).Value.ToString()
            get_DetailTextBox.Text = get_OrderGrid.Rows(i_rowindex).Cells(6).Value.ToString() ' 물건명 
            get_QuantityTextBox.Text = get_OrderGrid.Rows(i_rowindex).Cells(3).Value.ToString() ' 도착지 주소 
            get_ContactTextBox.Text = get_OrderGrid.Rows(i_rowindex).Cells(7).Value.ToString() ' 도착지 상세주소 
            get_NameTextBox.Text = get_OrderGrid.Rows(i_rowindex).Cells(8).Value.ToString() ' 도착지 내용물 
            SelectedCustomerId = get_OrderGrid.Rows(i_rowindex).Cells(25).Value '번호
            DeliveryCoordinate = get_OrderGrid.Rows(i_rowindex).Cells(18).Value.ToString()
            DeliveryPhone = get_OrderGrid.Rows(i_rowindex).Cells(19).Value.ToString()

            ' When the reselected row has the same number as before, the boxes are still
            ' refreshed, but the extra-info read and the previous-call check are skipped.
            If S_전번 = InputTextBox.Text Then Exit Sub ' 같은 번호면 이 후 자료처리 하지 않는다.

            S_주소1 = ""
            고객추가정보_읽어오기20230819(InputTextBox.Text, S_주소1)
            ResultBox.Text = S_주소1

            QN_선택자료_고객Text에넣기()

            고객명_고객전화로_이전콜검사하기()

        Else
            ' The previous CustomerName is saved before the row overwrites it, for the
            ' same-customer test below.
            S_전번 = CustomerName

            CustomerName = GetResultsGrid.Rows(i_rowindex).Cells(10).Value.ToString()
            DepartureAddress = GetResultsGrid.Rows(i_rowindex).Cells(15).Value.ToString()
            ' DropoffAddress is always blanked here, so GetNoteBox starts empty for a results-grid
            ' selection.
            DropoffAddress = ""
            PickupAddress = GetResultsGrid.Rows(i_rowindex).Cells(12).Value.ToString()
            DeliveryName = GetResultsGrid.Rows(i_rowindex).Cells(14).Value.ToString()
            DeliveryPhone = GetResultsGrid.Rows(i_rowindex).Cells(19).Value.ToString()
            DeliveryCoordinate = GetResultsGrid.Rows(i_rowindex).Cells(18).Value.ToString()
            SelectedCustomerId = GetResultsGrid.Rows(i_rowindex).Cells(25).Value '번호

            GetNoteBox.Text = DropoffAddress
            GetInputTextBox01.Text = CustomerName
            GetInputTextBox02.Text = DepartureAddress
            GetInputTextBox03.Text = PickupAddress
            SearchTextBox.Text = DeliveryName
            Call 주소_GPS_좌표표시하기()
            ' Here the GPS display runs before the same-customer test, so coordinates refresh even
            ' when the customer is unchanged.
            If S_전번 = CustomerName Then Exit Sub ' 같은 번호면 이 후 자료처리 하지 않는다.

            S_주소2 = ""
            고객추가정보_읽어오기20230819(CustomerName, S_주소2)
            DetailBox.Text = S_주소2


            고객명_고객전화로_이전콜검사하기()

        End If

    End Sub
    ''' <summary>
    ''' Returns through the ByRef argument the 주소 of the newest 입력일자 row whose 보호자 equals the given
    ''' name. Single quotes are doubled to keep the name inside the SQL literal, so O'Neil is sent
    ''' as O''Neil.
    ''' </summary>
    Sub 고객추가정보_읽어오기20230819(S_고객명 As String, ByRef S_추가정보 As String)

        Dim sSQL As String = "select top 1 주소 from 설문_보호자중요내용_2023 where 보호자 = '" & Replace(S_고객명, "'", "''") & "' order by 입력일자 desc "
        S_추가정보 = DataAccess2.ServerRegistry.Server01.GetOneValue(sSQL)

    End Sub
    '20160809 심부름
    Private Sub OnRequestConfirmed(sender As Object, e As EventArgs)
        ' Closing the detail panel commits its five boxes into the shared customer fields and
        ' copies them onward into the main search boxes.
        GetCanvasPanel.Visible = False

        DropoffAddress = NoteBox.Text
        CustomerName = GetInputTextBox01.Text
        DepartureAddress = GetInputTextBox02.Text
        PickupAddress = GetInputTextBox03.Text
        DeliveryName = SearchTextBox.Text

        DestinationLongitude = DeliveryCoordinate
        DestinationLatitude = DeliveryPhone

        AreaFilter = DropoffAddress
        ClientName = CustomerName
        CargoSize = DepartureAddress

        Dim d_temp As String = PickupAddress
        If DeliveryName.Trim <> "" Then
            ' With PickupAddress "B Tower" and DeliveryName "1203", CargoWeight becomes "B Tower
            ' 1203호". A blank or all-space name leaves only PickupAddress.
            d_temp = d_temp & " " & DeliveryName & "호"
        End If
        CargoWeight = d_temp

        DestinationLongitude = DeliveryCoordinate
        DestinationLatitude = DeliveryPhone

        GetPhoneBox.Text = ClientName
        GetNoteBox.Text = AreaFilter
        get_NoteInput.Text = CargoWeight
        GetAddressBox.Text = CargoSize

        심부름_출발지_검색초기화()

        ' The departure search is reset before the map is drawn as kind 1 from the committed
        ' values.
        Q_심부름_퀵_Q_도착지_지도표시_20230602(1)

    End Sub

    ''' <summary>
    ''' Places the map browsers and panels at fixed pixel positions, moving GetContentPanel2 onto
    ''' tab page tb_39 and four panels onto GetHeaderPanel.
    ''' </summary>
    Sub 심부름_초기화면_위치지정20160809()

        GetSenderMapBrowser.Top = 167
        GetSenderMapBrowser.Left = 3

        '20160809
        GetPreviewBrowser.Top = 167
        GetPreviewBrowser.Left = 3

        GetContentPanel2.Parent = GetMainTabControl.TabPages("tb_39")
        GetContentPanel2.Top = 138
        GetContentPanel2.Left = 0
        GetContentPanel2.BringToFront()
        GetDestinationLocationBrowser.Top = 211
        GetPickupLocationBrowser.Top = 211

        GetDestinationLocationBrowser.Left = 5
        GetPickupLocationBrowser.Left = 5


        ' Shows the panel's Top value, 138, as GetClearButton2's caption through implicit
        ' Integer-to-String conversion.
        GetClearButton2.Text = GetContentPanel2.Top


        ' All four panels share parent GetHeaderPanel and position (3,167). Each BringToFront call
        ' puts its panel above the earlier ones, so get_CanvasPanel ends up on top.
        GetCanvasPanel.Parent = GetHeaderPanel
        GetCanvasPanel.Top = 167
        GetCanvasPanel.Left = 3
        GetCanvasPanel.BringToFront()

        HeaderPanel2.Parent = GetHeaderPanel
        HeaderPanel2.Top = 167
        HeaderPanel2.Left = 3
        HeaderPanel2.BringToFront()

        SidePanel.Parent = GetHeaderPanel
        SidePanel.Top = 167
        SidePanel.Left = 3
        SidePanel.BringToFront()

        get_CanvasPanel.Parent = GetHeaderPanel
        get_CanvasPanel.Top = 167
        get_CanvasPanel.Left = 3
        get_CanvasPanel.BringToFront()
    End Sub
    ''' <summary>
    ''' Resets both the departure and destination searches before the next lookup.
    ''' </summary>
    Sub 심부름_출발지_다음검색()

        심부름_출발지_검색초기화()
        심부름_도착지_검색초기화()

    End Sub
End Class
End Namespace
