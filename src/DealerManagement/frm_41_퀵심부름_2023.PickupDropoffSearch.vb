Imports System.Data.SqlClient
Imports DealerManagement.ResourceStrings.StringLookup

Namespace ZENNENO
    Partial Public Class frm_41_퀵심부름_2023
        Inherits Form

        Private DataTable6 As DataTable
        Private SqlAdapter6 As SqlDataAdapter
        Private DepartureMapX As String
        Private SavedClientName As String
        Private SavedCargoSize As String
        Private SavedDestinationLongitude As String
        Private SavedCustomerNumber As Long
        Private DestinationOffice As String
        Private SavedContactName As String
        Private DataTable7 As DataTable
        Private SqlAdapter7 As SqlDataAdapter

        ''' <summary>
        ''' 콜 조회시 검색 어두 출발 /도착 기사전체 다른 기사 포함 검색
        ''' </summary>
        Public Sub Q_읽은출발도착자료에서_검색자료추출하기_출발0_도착1_전체2_20230605()
            Dim i_count = 0
            '출발지 고객주소
            Dim Q_출발지_고객주소 As String = ""
            Dim Q_출발지_고객업체명 As String = ""
            Dim Q_출발지_고객이름 As String = ""
            Dim Q_출발지_상세주소 As String = ""
            Dim Q_출발지_고객사무실 As String = ""
            Dim Q_출발지_사무실 As String = ""
            Dim Q_출발지_고객관리번호 As Long = 0

            Dim i_출발지_콜퀵 As Integer
            If DeliveryRadio.Checked Then
                IndexValue13 = 2
            ElseIf PickupRadio.Checked Then
                IndexValue13 = 0
            Else
                IndexValue13 = 1
            End If
            i_출발지_콜퀵 = HistoryGrid.RowCount - 1
            GetItemsGrid2.Rows.Clear()
            Dim s_출발지_콜퀵 As String = ""
            '출발지 콜퀵 반환
            Dim i_출발지_고객전화로_기사배정 As Boolean
            Dim 출발지_색깔수정 As Boolean
            For i = 0 To i_출발지_콜퀵
                s_출발지_콜퀵 = ""
                s_출발지_콜퀵 = CStr(HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160568)).Value)
                Q_출발지_고객사무실 = Trim(HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160576)).Value.ToString())
                Q_출발지_고객주소 = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160586)).Value.ToString()
                Q_출발지_고객업체명 = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160596)).Value.ToString()
                Q_출발지_고객이름 = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160604)).Value.ToString()
                Q_출발지_사무실 = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160616)).Value.ToString()
                Q_출발지_상세주소 = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160626)).Value.ToString()
                Q_출발지_고객관리번호 = CLng(HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160638)).Value)
                i_출발지_고객전화로_기사배정 = False
                Select Case IndexValue13
                    Case 0
                        If s_출발지_콜퀵 = StringTable.StringTable.GetResourceString(1160652) Then
                            i_출발지_고객전화로_기사배정 = True
                        Else

                        End If
                    Case 1
                        If s_출발지_콜퀵 = StringTable.StringTable.GetResourceString(1160660) Then
                            i_출발지_고객전화로_기사배정 = True
                        Else

                        End If
                    Case 2
                        i_출발지_고객전화로_기사배정 = True
                End Select
                출발지_색깔수정 = False
                If i_출발지_고객전화로_기사배정 Then
                    출발지_색깔수정 = False
                    Dim s_확인용 As String
                    s_확인용 = GetInputTextBox.Text
                    If s_확인용 <> "" Then
                        If InStr(Q_출발지_고객주소, s_확인용) > 0 Then
                            출발지_색깔수정 = True
                        ElseIf InStr(Q_출발지_고객업체명, s_확인용) > 0 Then
                            출발지_색깔수정 = True
                        ElseIf InStr(Q_출발지_고객사무실, s_확인용) > 0 Then
                            출발지_색깔수정 = True
                        ElseIf InStr(Q_출발지_고객이름, s_확인용) > 0 Then
                            출발지_색깔수정 = True
                        ElseIf InStr(Q_출발지_사무실, s_확인용) > 0 Then
                            출발지_색깔수정 = True
                        ElseIf InStr(Q_출발지_상세주소, s_확인용) > 0 Then
                            출발지_색깔수정 = True
                        Else

                        End If
                    Else
                        출발지_색깔수정 = True
                    End If
                Else
                End If
                If 출발지_색깔수정 Then
                    GetItemsGrid2.RowCount = i_count + 1
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160668)).Value = Q_출발지_고객주소
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160692)).Value = Q_출발지_고객주소
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160718)).Value = Q_출발지_고객사무실
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160740)).Value = Q_출발지_고객업체명

                    If HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160762)).Value.ToString().Trim() <> Q_출발지_고객업체명 Then
                        GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160774)).Value = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160800)).Value.ToString()
                    Else
                        GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160812)).Value = ""
                    End If
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160838)).Value = Q_출발지_고객관리번호
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160866)).Value = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160888)).Value.ToString()
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160896)).Value = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160918)).Value.ToString()
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160926)).Value = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160948)).Value.ToString()
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160956)).Value = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1160982)).Value.ToString()
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1160994)).Value = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1161020)).Value.ToString()
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1161032)).Value = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1161058)).Value.ToString()
                    GetItemsGrid2.Rows(i_count).Cells(StringTable.StringTable.GetResourceString(1161070)).Value = HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(1161094)).Value.ToString()
                    GetItemsGrid2.Rows(i_count).Height = 34
                    i_count = i_count + 1
                    If i_count > 50 Then Exit For
                End If
            Next
            GetResultsGrid.ClearSelection()

        End Sub

        Private Sub HandleNoOpEvent(sender As Object, e As EventArgs)
        End Sub

        Private Sub Q_검색단어_LostFocus(sender As Object, e As EventArgs)
            If GetInputTextBox01.Text = "" Then
                심부름_Q_고객DB읽어오기()
                CustomerListIndex = 0
                GetCanvasPanel.Visible = True
                Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()
            End If
        End Sub

        Private Sub OnCustomerKeyUp(sender As Object, e As KeyEventArgs)
            GetSearchTextBox.Text = GetInputTextBox01.Text
            If e.KeyCode = Keys.ProcessKey Then Exit Sub 'Enter 입력안된것 
            If e.KeyCode = Keys.ProcessKey Then
            Else
                _lastSearchText = GetInputTextBox01.Text
            End If
            Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()
        End Sub

        Public Sub 고객명_고객전화로_이전콜검사하기()
            Dim s_고객전화 As String = ""
            If FlagValue19 Then
                If InputTextBox.Text.Trim = "" Then Exit Sub
                s_고객전화 = InputTextBox.Text.Trim
            Else
                If GetInputTextBox01.Text.Trim = "" Then Exit Sub
                s_고객전화 = GetInputTextBox01.Text.Trim
            End If
            On Error Resume Next
            Dim s_SQL As String = ""
            Dim s_공통SQL As String = ""
            s_공통SQL = StringTable.StringTable.GetResourceString(1161104)
            s_SQL = StringTable.StringTable.GetResourceString(1161340)
            s_SQL += s_공통SQL
            s_SQL += StringTable.StringTable.GetResourceString(1161390)
            s_SQL = s_SQL + StringTable.StringTable.GetResourceString(1161448) + s_고객전화.Replace("'", "''") + StringTable.StringTable.GetResourceString(1161482)
            s_SQL += StringTable.StringTable.GetResourceString(1161522)
            s_SQL += s_공통SQL
            s_SQL += StringTable.StringTable.GetResourceString(1161548)
            s_SQL = s_SQL + StringTable.StringTable.GetResourceString(1161602) + GetInputTextBox01.Text.Trim.Replace("'", "''") + StringTable.StringTable.GetResourceString(1161636)
            s_SQL += StringTable.StringTable.GetResourceString(1161684)
            If DataLayer.DataAccess3.SqlHelper.GetDatatable(s_SQL, SqlAdapter6, DataTable6) = False Then
                MessageBox.Show(StringTable.StringTable.GetResourceString(1161728))
                Exit Sub
            End If
            OrderGrid.DataSource = DataTable6
            OrderGrid.ClearSelection()
            If OrderGrid.RowCount > 0 Then
            Else
                Exit Sub
            End If
            OrderGrid.Columns(StringTable.StringTable.GetResourceString(1161782)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(1161794)
            OrderGrid.Columns(StringTable.StringTable.GetResourceString(1161830)).Width = 150
            OrderGrid.Columns(StringTable.StringTable.GetResourceString(1161842)).Width = 200
            OrderGrid.Columns(StringTable.StringTable.GetResourceString(1161852)).Width = 100
            OrderGrid.Columns(StringTable.StringTable.GetResourceString(1161860)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(1161868)
            OrderGrid.Columns(StringTable.StringTable.GetResourceString(1161892)).Visible = False
            OrderGrid.Columns(StringTable.StringTable.GetResourceString(1161906)).Visible = False
            OrderGrid.Columns(StringTable.StringTable.GetResourceString(1161920)).Width = 200
            OrderGrid.Columns(StringTable.StringTable.GetResourceString(1161938)).Visible = False
            OrderGrid.Columns(StringTable.StringTable.GetResourceString(1161952)).Visible = False

        End Sub

        Private Sub OnStartAddressKeyPress(sender As Object, e As KeyPressEventArgs)
            If CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(1161966) And GetInputTextBox.Text <> "" Then
                Q_읽은출발도착자료에서_검색자료추출하기_출발0_도착1_전체2_20230605()
            End If
        End Sub

        Private Sub OnStartAddressKeyUp(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.ProcessKey Then Exit Sub 'Enter 입력안된것 
            If e.KeyCode = Keys.ProcessKey Then
            Else
                _lastSearchText = GetInputTextBox.Text
            End If
            '길이가 01 이면 시간이 많이걸림
            If GetInputTextBox.Text.Length > 1 Then
                Q_읽은출발도착자료에서_검색자료추출하기_출발0_도착1_전체2_20230605()
            End If
        End Sub

        Private Sub OnRouteCellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs)
            GetContentPanel2.Visible = False
            If IndexValue12 = 0 Then '출발
                GetSenderMapBrowser.Visible = False
                If DestinationLatitude <> "" And DestinationLongitude <> "" Then
                    Q_심부름_퀵_Q_도착지_지도표시_20230602(IndexValue12 + 1)
                Else
                End If
            Else '도착지
                If DestinationLongitude2 <> "" And ContactPhone <> "" Then
                    Q_심부름_퀵_Q_도착지_지도표시_20230602(IndexValue12 + 1)
                Else
                End If
                GetPreviewBrowser.Visible = False
            End If
        End Sub

        Private Sub OnRouteCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
            If IndexValue12 = 0 Then
                ClientName = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1161972)).Value.ToString()
                CargoWeight = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1161998)).Value.ToString()
                CargoSize = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162020)).Value.ToString()
                AreaFilter = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162042)).Value.ToString()
                DestinationLatitude = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162068)).Value.ToString()
                DestinationLongitude = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162090)).Value.ToString()
                CountValue8 = CLng(GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162112)).Value)
                SavedClientName = ClientName
                SavedCargoWeight = CargoWeight
                SavedCargoSize = CargoSize
                SavedScheduledTime = AreaFilter
                SavedPickupTime = DestinationLatitude
                SavedDestinationLongitude = DestinationLongitude
                SavedCustomerNumber = CountValue8
                get_NoteInput.Text = CargoWeight
                GetPhoneBox.Text = ClientName
                GetAddressBox.Text = CargoSize
                GetNoteBox.Text = AreaFilter
            Else
                DeliveryTime = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162140)).Value.ToString()
                DeliveryLocation = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162166)).Value.ToString()
                DestinationOffice = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162188)).Value.ToString()
                ContactName = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162210)).Value.ToString()
                DestinationLongitude2 = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162236)).Value.ToString()
                ContactPhone = GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162258)).Value.ToString()
                CountValue11 = CLng(GetItemsGrid2.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162280)).Value)
                SavedPromoCode = DeliveryTime
                SavedInsuranceOption = DeliveryLocation
                SavedCouponCode = DestinationOffice
                SavedContactName = ContactName
                SavedRiderRequest = DestinationLongitude2
                SavedContactPhone = ContactPhone
                CountValue12 = CountValue11
                get_PickupInput.Text = DeliveryLocation

                GetCommentBox.Text = DeliveryTime
                get_AddressInput.Text = DestinationOffice
                GetSearchBox.Text = ContactName
            End If
        End Sub

        Private Sub OnDestinationKeyPress(sender As Object, e As KeyPressEventArgs)
            IndexValue14 = 0
            If CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(1162308) And GetInputTextBox02.Text <> "" Then
                Q_심부름_퀵_Q_도착지_지도표시_20230602(IndexValue14)
            End If
        End Sub

        Private Sub OnPickupKeyPress(sender As Object, e As KeyPressEventArgs)
            IndexValue14 = 1
            If CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(1162314) And GetAddressBox.Text <> "" Then
                Q_GPS_고객_출발_도착_주소검색후_지도표시하기(IndexValue14)
            End If
        End Sub

        Public Sub Q_GPS_고객_출발_도착_주소검색후_지도표시하기(I_검색종류 As Integer)
            Dim s_searchword As String = ""
            Select Case I_검색종류
                Case 0
                    If SearchBox.Text = "" Then Exit Sub
                    s_searchword = SearchBox.Text
                Case 1
                    If GetAddressBox.Text = "" Then Exit Sub
                    s_searchword = GetAddressBox.Text
                Case 2
                    If get_AddressInput.Text = "" Then Exit Sub
                    s_searchword = get_AddressInput.Text
            End Select

            Dim strSearchWord1 As String = ""
            Dim strSearchWord2 As String = ""
            Dim strAddress As String = ContentLookup.ContentFetcher.GetAddressInfo(s_searchword, "", "", "", "", "", "")
            strSearchWord1 = Accounting.LookupResultReader.ExtractValue(strAddress, StringTable.StringTable.GetResourceString(1162320), "")
            strSearchWord2 = Accounting.LookupResultReader.ExtractValue(strAddress, StringTable.StringTable.GetResourceString(1162354), "")

            If strSearchWord1 = "" Or strSearchWord2 = "" Then
                MsgBox(StringTable.StringTable.GetResourceString(1162388), MsgBoxStyle.Critical)
            Else
                Select Case I_검색종류
                    Case 0
                        DeliveryPhone = CStr(MAPCoordinate520(strSearchWord1))
                        DepartureMapX = CStr(MAPCoordinate520(strSearchWord2))
                        DepartureAddress = SearchBox.Text
                    Case 1
                        DestinationLatitude = CStr(MAPCoordinate520(strSearchWord1))
                        DestinationLongitude = CStr(MAPCoordinate520(strSearchWord2))
                    Case 2
                        DestinationLongitude2 = CStr(MAPCoordinate520(strSearchWord1))
                        ContactPhone = CStr(MAPCoordinate520(strSearchWord2))
                End Select
                Q_심부름_퀵_Q_도착지_지도표시_20230602(I_검색종류)
            End If
        End Sub

        Public Sub 기사읽어오기()
            Dim s_SQL As String = ""
            s_SQL = StringTable.StringTable.GetResourceString(1162448)
            s_SQL += StringTable.StringTable.GetResourceString(1162528)
            s_SQL += StringTable.StringTable.GetResourceString(1162592) + SessionState.ConnectionSettings.DatabaseName + StringTable.StringTable.GetResourceString(1162628)
            s_SQL += StringTable.StringTable.GetResourceString(1162670)
            If DataLayer.DataAccess3.SqlHelper.GetDatatable(s_SQL, SqlAdapter7, DataTable7) = False Then Exit Sub
            get_ResultGrid.DataSource = DataTable7
            get_ResultGrid.Columns(StringTable.StringTable.GetResourceString(1162704)).Visible = False
        End Sub
    End Class
End Namespace
