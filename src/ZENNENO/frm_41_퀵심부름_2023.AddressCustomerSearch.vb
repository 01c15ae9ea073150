' Handles address lookup and customer search on the errand form. Map browsers are opened with an
' empty address, surcharge inputs are totalled into ChargeAmount and a summary string, and a
' customer panel saves field values on open and restores them on cancel. Tab and load handlers set
' IndexValue12 or IndexValue13 and then call Q_출발도착지_고객DB_읽어오기. That method loads 고객리스트 into
' HistoryGrid once and builds autocomplete lists from it, and
' Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605 filters ErrandGrid rows into GetResultsGrid.
Imports System.Data.SqlClient
Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by Q_출발도착지_고객DB_읽어오기 through GetDatatable together with SqlAdapter5, then bound to
    ''' HistoryGrid.
    ''' </summary>
    Dim 고객DB As DataTable
    Dim SqlAdapter5 As SqlDataAdapter

    Public Sub 심부름_출발지_검색초기화()

        Dim 주소 As String = ""
        GetSenderMapBrowser.BringToFront()

        GetSenderMapBrowser.ScrollBarsEnabled = False
        ' 주소 is always empty here, so the page is requested with an empty address plus the
        ' browser's pixel size read at this moment; resizing the browser later does not resend the
        ' size.
        GetSenderMapBrowser.Navigate("https://maps.example/kakaoMapApi/getAddress.html?address=" & System.Web.HttpUtility.UrlEncode(주소.Trim, System.Text.Encoding.Default) & "&WIDTH=" & GetSenderMapBrowser.Width & "&HEIGHT=" & GetSenderMapBrowser.Height)
        GetSenderMapBrowser.Visible = True
        ' Hiding the location browser leaves only the map page visible in this area.
        GetPickupLocationBrowser.Visible = False
        Exit Sub
    End Sub

    Public Sub 심부름_도착지_검색초기화()

        Dim 주소 As String = ""

        GetPreviewBrowser.BringToFront()

        GetPreviewBrowser.ScrollBarsEnabled = False

        GetPreviewBrowser.Navigate("https://maps.example/kakaoMapApi/getAddress.html?address=" & System.Web.HttpUtility.UrlEncode(주소.Trim, System.Text.Encoding.Default) & "&WIDTH=" & GetPreviewBrowser.Width & "&HEIGHT=" & GetPreviewBrowser.Height)
        GetPreviewBrowser.Visible = True
        GetDestinationLocationBrowser.Visible = False
        Exit Sub
    End Sub

    Private Sub DepartureSearchClicked(sender As Object, e As MouseEventArgs)
        심부름_출발지_검색초기화()
    End Sub

    Private Sub ArrivalSearchClicked(sender As Object, e As MouseEventArgs)
        심부름_도착지_검색초기화()
    End Sub

    Private Sub DepartureKeyPress(sender As Object, e As KeyPressEventArgs)

        ' IndexValue14 is set on every keypress, even when no search follows.
        IndexValue14 = 2   '도착지
        ' Chr(13) is Enter; the search runs only when AddressInput has text.
        If e.KeyChar = Chr(13) And Me.AddressInput.Text <> "" Then
            Q_GPS도착지검색하기(IndexValue14)
        End If
    End Sub

    Private Sub BlankKeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub RecalculateTotal(sender As Object, e As KeyEventArgs)

        '심부름접수 비용합산
        Dim 합계금액 As Long = CLng(Val(Me.GetDistanceSurchargeInput.TextNoComma) + Val(Me.GetWaitingSurchargeInput.TextNoComma) + Val(Me.GetOtherSurchargeInput.TextNoComma))
        ChargeAmount = 합계금액
        ' Reset so the summary is rebuilt from scratch on each key event.
        ExtraFilterText = ""
        Me.TotalAmountLabel.Text = Format(합계금액, "#,##0")
        ' The summary starts only when the sum is positive; each positive part is then appended
        ' after three spaces, e.g. distance 3000 and other 1500 give "합산: 4,500   거리할증: 3,000원
        ' 기타할증: 1,500원".
        If Val(Me.GetDistanceSurchargeInput.TextNoComma) + Val(Me.GetWaitingSurchargeInput.TextNoComma) + Val(Me.GetOtherSurchargeInput.TextNoComma) > 0 Then
            ExtraFilterText = "합산: " & Format(Val(Me.GetDistanceSurchargeInput.TextNoComma) + Val(Me.GetWaitingSurchargeInput.TextNoComma) + Val(Me.GetOtherSurchargeInput.TextNoComma), "#,##0")

        End If
        If Val(Me.GetDistanceSurchargeInput.TextNoComma) > 0 Then
            ExtraFilterText = ExtraFilterText + "   거리할증: " + Format(Val(Me.GetDistanceSurchargeInput.TextNoComma), "#,##0") + "원"

        End If
        If Val(Me.GetWaitingSurchargeInput.TextNoComma) > 0 Then
            ExtraFilterText = ExtraFilterText + "   대기할증: " + Format(Val(Me.GetWaitingSurchargeInput.TextNoComma), "#,##0") + "원"

        End If
        If Val(Me.GetOtherSurchargeInput.TextNoComma) > 0 Then
            ExtraFilterText = ExtraFilterText + "   기타할증: " + Format(Val(Me.GetOtherSurchargeInput.TextNoComma), "#,##0") + "원"

        End If

    End Sub

    Private Sub OpenCustomerPanel(sender As Object, e As EventArgs)

        ' The current text, DeliveryPhone and DeliveryName are saved in TextValue11 to TextValue13
        ' so CancelCustomerSelection can put them back.
        GetCanvasPanel.Visible = False
        HeaderPanel2.Visible = True
        TextValue11 = GetInputTextBox02.Text
        TextValue12 = DeliveryPhone
        TextValue13 = DeliveryName
        ' When the field is empty, SearchBox keeps whatever it held before.
        If GetInputTextBox02.Text <> "" Then
            SearchBox.Text = GetInputTextBox02.Text
        End If

    End Sub

    Private Sub ArrivalKeyPress(sender As Object, e As KeyPressEventArgs)

        ' Passes 0 to the search, where DepartureKeyPress passes 2.
        IndexValue14 = 0
        If e.KeyChar = Chr(13) And SearchBox.Text <> "" Then
            Q_GPS도착지검색하기(IndexValue14)
        End If
    End Sub

    Private Sub OnUnusedEvent(sender As Object, e As EventArgs)

    End Sub

    Private Sub CustomerPanelClosed(sender As Object, e As EventArgs)

        ' FlagValue19 chooses between taking the SearchBox text plus the selected data, or
        ' resetting GetInputTextBox02 to DepartureAddress; DeliveryPhone and DeliveryName are not
        ' restored on this path.
        If FlagValue19 Then
            ContactTextBox.Text = SearchBox.Text
            QN_선택자료_고객Text에넣기()
        Else
            GetInputTextBox02.Text = DepartureAddress
        End If
        HeaderPanel2.Visible = False

    End Sub

    Private Sub ArrivalSearchOnChange(sender As Object, e As EventArgs)

        IndexValue14 = 0
        ' Runs a search on every text change while SearchBox is nonempty, so each typed character
        ' triggers one.
        If SearchBox.Text <> "" Then
            Q_GPS도착지검색하기(IndexValue14)
        End If
    End Sub

    Private Sub CancelCustomerSelection(sender As Object, e As EventArgs)

        ' Restores the values that OpenCustomerPanel saved.
        GetInputTextBox02.Text = TextValue11
        DeliveryPhone = TextValue12
        DeliveryName = TextValue13
        HeaderPanel2.Visible = False

    End Sub

    Private Sub OnIdleEvent(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnPanelPaint(sender As Object, e As PaintEventArgs)


    End Sub

    Public Sub Q_기존_출발_도착_고객검색하기()
        GetContentPanel2.Visible = True

    End Sub

    Private Sub OnDepartureTabChecked(sender As Object, e As EventArgs)
        ' Re-selecting the current tab returns at once, avoiding a repeat load and extraction.
        If IndexValue13 = 0 Then Exit Sub
        IndexValue13 = 0
        ' The load runs before the extraction call; after the first successful load it returns
        ' immediately because of FlagValue18.
        Q_출발도착지_고객DB_읽어오기()
        Q_읽은출발도착자료에서_검색자료추출하기_출발0_도착1_전체2_20230605()
    End Sub

    Private Sub OnArrivalTabChecked(sender As Object, e As EventArgs)
        If IndexValue13 = 1 Then Exit Sub
        IndexValue13 = 1
        Q_출발도착지_고객DB_읽어오기()
        Q_읽은출발도착자료에서_검색자료추출하기_출발0_도착1_전체2_20230605()
    End Sub

    Private Sub OnAllTabChecked(sender As Object, e As EventArgs)
        If IndexValue13 = 2 Then Exit Sub
        IndexValue13 = 2
        Q_출발도착지_고객DB_읽어오기()
        Q_읽은출발도착자료에서_검색자료추출하기_출발0_도착1_전체2_20230605()
    End Sub

    Public Sub Q_출발도착지_고객DB_읽어오기()

        Dim DBCnn As SqlClient.SqlConnection
        Dim DBReader As SqlClient.SqlDataReader
        Dim SQLquery As String
        Dim i As Integer


        ' While FlagValue18 stays True, later calls skip the query, so HistoryGrid keeps the data
        ' from the first load.
        If FlagValue18 = True Then Exit Sub
        FlagValue18 = True

        DBCnn = New SqlClient.SqlConnection
        DBReader = Nothing

        ' Selects this site's customers that have at least one of the two names filled, ordered by
        ' 출발지상호.
        SQLquery = "SELECT *"
        SQLquery = SQLquery & " FROM 고객리스트"
        SQLquery = SQLquery & " WHERE"
        SQLquery = SQLquery & " (출발지상호 <> ''"
        SQLquery = SQLquery & " OR "
        SQLquery = SQLquery & " 도착지상호 <> '')"
        SQLquery = SQLquery & " AND"
        ' Single quotes in DatabaseName are doubled so the value stays one SQL string literal.
        SQLquery = SQLquery & " (사업장코드 = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "')"
        SQLquery = SQLquery & " ORDER BY 출발지상호"


        ' On failure a message is shown and HistoryGrid and the autocomplete sources are left as
        ' they were.
        If Not DataAccess2.ServerRegistry.Database.GetDatatable(SQLquery, SqlAdapter5, 고객DB) Then
            MessageBox.Show("고객DB 전체에서 출발지 도착지를 계산하다가 오류가 발생했습니다.")
            Exit Sub
        End If

        HistoryGrid.DataSource = 고객DB


        Dim 출발지검색사전준비자료 As New AutoCompleteStringCollection
        Dim 자료 As String
        Dim 도착지검색사전준비자료 As New AutoCompleteStringCollection

        ' Cells 107 and 110 are read by position, so this depends on the column order that SELECT
        ' * returns; duplicate names are added as they are.
        If HistoryGrid.RowCount > 0 Then
            For i = 0 To HistoryGrid.RowCount - 1

                자료 = "" & HistoryGrid.Rows(i).Cells(107).Value.ToString
                '20200507 출발지칸이 어떤 문자라도 있으면 출발지 리스트에 입력 추가
                If 자료 <> "" Then
                    출발지검색사전준비자료.Add(자료)
                End If
                '20200507 도착지칸이 어떤 문자라도 있으면 도착지 리스트에 입력 추가
                If "" & HistoryGrid.Rows(i).Cells(110).Value.ToString <> "" Then
                    도착지검색사전준비자료.Add(HistoryGrid.Rows(i).Cells(110).Value.ToString)
                End If
            Next

        End If

        ' One collection feeds both NoteInput and PickupInput, the other feeds GetPhoneBox and
        ' GetCommentBox.
        Me.NoteInput.AutoCompleteCustomSource = 출발지검색사전준비자료

        Me.GetPhoneBox.AutoCompleteCustomSource = 도착지검색사전준비자료
        Me.PickupInput.AutoCompleteCustomSource = 출발지검색사전준비자료

        Me.GetCommentBox.AutoCompleteCustomSource = 도착지검색사전준비자료

    End Sub

    Public Sub Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()
        Dim 출발지여부 As Boolean
        Dim j As Integer
        Dim 카운트 As Integer = 0
        Dim i As Integer
        Dim temp_고객번호 As Long

        Dim temp_상호 As String = ""
        Dim temp_전화번호 As String = ""
        Dim temp_출발지상호 As String = ""
        Dim temp_도착지상호 As String = ""

        Dim temp_지역앞주소 As String = ""
        Dim 자료추가 As Boolean
        Dim 검색자료 As String
        Dim 추출번호 As Integer
        ' The mode comes from the radios: standard gives 2 (all rows), express 1, anything else 0.
        If Me.GetStandardRadio.Checked Then

            IndexValue11 = 2

        ElseIf Me.GetExpressRadio.Checked Then

            IndexValue11 = 1

        Else

            IndexValue11 = 0

        End If
        ' With an empty ErrandGrid j is -1, so the loop is skipped and GetResultsGrid is just
        ' cleared.
        j = Me.ErrandGrid.RowCount - 1


        Me.GetResultsGrid.Rows.Clear()

        For i = 0 To j

            추출번호 = Me.ErrandGrid.Rows(i).Cells(106).Value

            temp_상호 = Trim(Me.ErrandGrid.Rows(i).Cells(1).Value.ToString)
            temp_전화번호 = Trim(Me.ErrandGrid.Rows(i).Cells(4).Value.ToString)
            temp_출발지상호 = Me.ErrandGrid.Rows(i).Cells(107).Value.ToString  '출발지상호
            temp_도착지상호 = Me.ErrandGrid.Rows(i).Cells(110).Value.ToString  '도착지상호
            temp_고객번호 = Me.ErrandGrid.Rows(i).Cells(109).Value

            ' The label joins name and phone with a comma, e.g. "ABC" and "02-123" give
            ' "ABC,02-123"; with no name it is the phone alone.
            temp_지역앞주소 = ""
            If Trim(temp_상호) <> "" Then
                temp_지역앞주소 = temp_상호
            End If


            If temp_전화번호 <> "" Then
                If temp_지역앞주소 = "" Then
                    temp_지역앞주소 = temp_전화번호
                Else
                    temp_지역앞주소 = temp_지역앞주소 & "," & temp_전화번호
                End If
            End If
            ' Every "--" is removed, so a phone of "--" leaves "ABC," or an empty label.
            temp_지역앞주소 = temp_지역앞주소.Replace("--", "")

            '출발지 검색
            출발지여부 = False

            검색자료 = Me.GetSearchTextBox.Text
            ' An empty search keeps every row; otherwise the text must occur in either name cell
            ' or in the label.
            If 검색자료 <> "" Then

                If InStr(temp_출발지상호, 검색자료) > 0 Then
                    출발지여부 = True

                ElseIf InStr(temp_도착지상호, 검색자료) > 0 Then
                    출발지여부 = True

                ElseIf InStr(temp_지역앞주소, 검색자료) > 0 Then
                    출발지여부 = True

                End If
            Else
                출발지여부 = True
            End If

            If Me.GetExpressRadio.Checked Then

            End If

            '여부가 true가 되면 콜 퀵 전체에 따라서 자료구분
            자료추가 = False


            '출발지구분 콜 퀵 전체
            If 출발지여부 Then

                ' 추출번호 (cell 106) must equal the mode for 0 and 1; mode 2 keeps every matching
                ' row.
                Select Case IndexValue11
                    Case 0  '콜
                        If 추출번호 = 0 Then
                            자료추가 = True
                        Else
                            자료추가 = False
                        End If
                    Case 1  '퀵
                        If 추출번호 = 1 Then
                            자료추가 = True
                        Else
                            자료추가 = False
                        End If
                    Case 2  '전체
                        자료추가 = True
                End Select
                If 자료추가 Then
                    ' Rows are grown one at a time, so 카운트 is both the number kept so far and the
                    ' index of the new row.
                    GetResultsGrid.RowCount = (카운트 + 1)
                    GetResultsGrid.Rows(카운트).Cells(0).Value = temp_출발지상호
                    GetResultsGrid.Rows(카운트).Cells(1).Value = temp_지역앞주소
                    GetResultsGrid.Rows(카운트).Cells(2).Value = temp_도착지상호

                    ' Cell 103 is copied only when the trimmed phone differs from 도착지상호; otherwise
                    ' the column stays blank.
                    If Me.ErrandGrid.Rows(i).Cells(4).Value.ToString.Trim <> temp_도착지상호 Then

                        GetResultsGrid.Rows(카운트).Cells(3).Value = Me.ErrandGrid.Rows(i).Cells(103).Value.ToString  '도착지전화번호
                    Else
                        GetResultsGrid.Rows(카운트).Cells(3).Value = ""
                    End If

                    GetResultsGrid.Rows(카운트).Cells(4).Value = temp_상호
                    GetResultsGrid.Rows(카운트).Cells(5).Value = temp_전화번호


                    GetResultsGrid.Rows(카운트).Cells(6).Value = temp_고객번호
                    GetResultsGrid.Rows(카운트).Cells(7).Value = Me.ErrandGrid.Rows(i).Cells(8).Value.ToString  '대표상호
                    GetResultsGrid.Rows(카운트).Cells(8).Value = Me.ErrandGrid.Rows(i).Cells(109).Value.ToString  '고객번호

                    GetResultsGrid.Rows(카운트).Height = 34

                    카운트 += 1
                End If
            End If
        Next

        ' Clears the selection so no row looks chosen after the refill.
        GetResultsGrid.ClearSelection()

    End Sub

    Private Sub OnDepartureTabLoad(sender As Object, e As EventArgs)

        ' Sets both indexes to 0 without the guard the tab handlers use, so opening this tab
        ' always runs the load and extraction.
        IndexValue12 = 0
        IndexValue13 = 0
        GetContentPanel2.Visible = True
        PickupRadio.Checked = True
        Q_출발도착지_고객DB_읽어오기()
        Q_읽은출발도착자료에서_검색자료추출하기_출발0_도착1_전체2_20230605()

    End Sub

    Private Sub OnArrivalTabLoad(sender As Object, e As EventArgs)

        ' Arrival counterpart: both indexes become 1 and UrgentRadio is checked before the same
        ' two calls.
        IndexValue12 = 1
        IndexValue13 = 1
        GetContentPanel2.Visible = True
        UrgentRadio.Checked = True
        Q_출발도착지_고객DB_읽어오기()
        Q_읽은출발도착자료에서_검색자료추출하기_출발0_도착1_전체2_20230605()

    End Sub

End Class
End Namespace
