' Looks up, lists and saves quick-errand customers on this form. QN_읽은고객자료에서_Q고객만_분류하기_20230607
' filters the loaded rows of ErrandGrid into the order grid, and selecting a row copies its fields
' into the input boxes. OnSaveCustomerClick inserts a new customer through QN_상점신규가입, then reloads
' and refilters so the new row appears. FlagValue19 is the shared mode flag. It is set by
' ShowPanelOnEnter and cleared by the hide handlers, and it decides which search box, grid and
' panel the key, mouse and double-click handlers work on.
Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used by 주소_GPS_좌표표시하기 to decide the label colour, and written into the GPS_위도 column when a
    ''' new customer is inserted.
    ''' </summary>
    Dim PS_주소_GPS_위도 As String

    ''' <summary>
    ''' Rebuilds the order grid from the errand grid. It keeps only rows whose 자료구분0_상점1_고객2 is 2
    ''' and that match the search text. An empty search keeps every type-2 row.
    ''' </summary>
    Public Sub QN_읽은고객자료에서_Q고객만_분류하기_20230607()

        Dim L_해당자료_순번 As Integer = 0
        Dim S_전화번호 As String = ""
        Dim S_호출명칭 As String = ""
        Dim S_고객주소 As String = ""
        Dim S_그룹명 As String = ""
        Dim PS_주소 As String = ""
        Dim P_자료있다 As Boolean = False
        Dim L_자료구분0_상점1_고객2 As Integer = 0
        Dim L_자료존재 As Long = 0

        ' On an empty grid this is -1, so the loop never runs and the order grid stays empty after
        ' the Clear below.
        Dim ROW_Q고객DB As Integer = ErrandGrid().RowCount - 1
        ' The grid is cleared first so that L_해당자료_순번 can start at 0 and count the rows appended
        ' so far.
        get_OrderGrid().Rows.Clear()
        For p As Integer = 0 To ROW_Q고객DB
            L_자료구분0_상점1_고객2 = ErrandGrid().Rows(p).Cells("자료구분0_상점1_고객2").Value
            S_전화번호 = Trim(ErrandGrid().Rows(p).Cells("전화번호").Value.ToString)
            S_호출명칭 = Trim(ErrandGrid().Rows(p).Cells("호출명칭").Value.ToString)
            S_고객주소 = ErrandGrid().Rows(p).Cells("고객주소").Value.ToString
            S_그룹명 = ErrandGrid().Rows(p).Cells("그룹명").Value.ToString
            L_자료존재 = ErrandGrid().Rows(p).Cells("REC").Value
            ' Builds the display key from the phone number, then " ☞ ", then the call name. For
            ' example, "010-1234-5678" and "A" give "01012345678 ☞ A". Either part alone is used
            ' as it is.
            PS_주소 = ""
            If Trim(S_전화번호) <> "" Then
                PS_주소 = S_전화번호
            End If
            If S_호출명칭 <> "" Then
                If PS_주소 <> "" Then
                    PS_주소 = PS_주소 & " ☞ " & S_호출명칭
                Else
                    PS_주소 = S_호출명칭
                End If
            End If
            ' Hyphens are removed after joining, so a hyphen in the call name is dropped too, and
            ' a search text containing hyphens cannot match this key.
            PS_주소 = PS_주소.Replace("-", "")

            P_자료있다 = False
            '==== 필터 ==============================================
            Dim PS_고객검색자료 As String = get_SearchTextBox().Text
            ' A non-empty search text passes a row if it appears anywhere in the address, the
            ' group name or the display key.
            If PS_고객검색자료 <> "" Then

                If InStr(S_고객주소, PS_고객검색자료) > 0 Then P_자료있다 = True
                If InStr(S_그룹명, PS_고객검색자료) > 0 Then P_자료있다 = True
                If InStr(PS_주소, PS_고객검색자료) > 0 Then P_자료있다 = True
            Else
                P_자료있다 = True
            End If
            Dim PB As Boolean = False
            If P_자료있다 = True Then
                ' The type test runs only after the text filter has passed, so every row that is
                ' not type 2 is dropped whatever the search text.
                If L_자료구분0_상점1_고객2 = 2 Then
                    PB = True
                Else
                    PB = False
                End If


                If PB = True Then
                    ' Growing RowCount by one per match appends matches in source order, so row
                    ' indexes stay dense.
                    get_OrderGrid().RowCount = L_해당자료_순번 + 1
                    ' The column names differ from the source here: the customer address goes into
                    ' 호출명칭 and the display key goes into REC2.
                    get_OrderGrid().Rows(L_해당자료_순번).Cells("호출명칭").Value = S_고객주소
                    get_OrderGrid().Rows(L_해당자료_순번).Cells("REC2").Value = PS_주소
                    get_OrderGrid().Rows(L_해당자료_순번).Cells("그룹명").Value = S_그룹명
                    ' 도착지주소 gets the call name unless the trimmed phone number equals the group
                    ' name, in which case it is left blank.
                    If ErrandGrid().Rows(p).Cells("전화번호").Value.ToString.Trim <> S_그룹명 Then
                        get_OrderGrid().Rows(L_해당자료_순번).Cells("도착지주소").Value = ErrandGrid().Rows(p).Cells("호출명칭").Value.ToString
                    Else
                        get_OrderGrid().Rows(L_해당자료_순번).Cells("도착지주소").Value = ""
                    End If

                    get_OrderGrid().Rows(L_해당자료_순번).Cells("전화번호2").Value = S_전화번호
                    get_OrderGrid().Rows(L_해당자료_순번).Cells("호출명칭2").Value = S_호출명칭
                    get_OrderGrid().Rows(L_해당자료_순번).Cells("REC").Value = L_자료존재
                    get_OrderGrid().Rows(L_해당자료_순번).Cells("GPS_경도").Value = ErrandGrid().Rows(p).Cells("GPS_경도").Value.ToString()
                    get_OrderGrid().Rows(L_해당자료_순번).Cells("GPS_위도").Value = ErrandGrid().Rows(p).Cells("GPS_위도").Value.ToString()
                    get_OrderGrid().Rows(L_해당자료_순번).Height = 34
                    L_해당자료_순번 = L_해당자료_순번 + 1
                End If

            End If
        Next p
        ' Without this the first appended row would show as selected after the rebuild.
        get_OrderGrid().ClearSelection()
    End Sub

    ''' <summary>
    ''' Clearing FlagValue19 sends later key and mouse events back to GetSearchTextBox and
    ''' GetResultsGrid.
    ''' </summary>
    Private Sub HideResultPanelClick(sender As Object, e As EventArgs)
        get_CanvasPanel().Visible = False
        FlagValue19 = False
    End Sub

    Private Sub CopySelectedAndHide(sender As Object, e As EventArgs)
        QN_선택자료_고객Text에넣기()
        get_CanvasPanel().Visible = False
        FlagValue19 = False
    End Sub

    ''' <summary>
    ''' Copies the chosen customer into the order inputs. A non-empty quantity is appended to the
    ''' detail, so "X" and "Y" become "X ☞ Y". The coordinate label is refreshed last.
    ''' </summary>
    Public Sub QN_선택자료_고객Text에넣기()
        GetInputTextBox01().Text = InputTextBox().Text
        GetInputTextBox02().Text = get_ContactTextBox().Text
        GetInputTextBox03().Text = get_DetailTextBox().Text

        If get_QuantityTextBox().Text.Trim <> "" Then GetInputTextBox03().Text &= " ☞ " & get_QuantityTextBox().Text
        NoteBox().Text = get_NameTextBox().Text
        DetailBox().Text = ResultBox().Text
        주소_GPS_좌표표시하기()
    End Sub
    Public Sub 주소_GPS_좌표표시하기()

        ' Both values must be non-empty for the green label that shows "DeliveryPhone , latitude".
        ' Otherwise the label turns orange and reads "좌표값 없음".
        If DeliveryPhone <> "" And PS_주소_GPS_위도 <> "" Then
            TitleLabel().BackColor = Color.FromArgb(235, 255, 235)
            TitleLabel().Text = DeliveryPhone & " , " & PS_주소_GPS_위도
        Else
            TitleLabel().BackColor = Color.FromArgb(255, 224, 192)
            TitleLabel().Text = "좌표값 없음"
        End If
    End Sub

    Private Sub ShowPanelOnEnter(sender As Object, e As EventArgs)

        ' Setting the flag makes later key, mouse and double-click events use get_SearchTextBox
        ' and get_OrderGrid. The trimmed contact text is copied into SearchBox only when it is not
        ' blank.
        FlagValue19 = True
        If get_ContactTextBox().Text.Trim <> "" Then SearchBox().Text = get_ContactTextBox().Text.Trim
        HeaderPanel2().Visible = True
        HeaderPanel2().BringToFront()
    End Sub

    Private Sub OnSaveCustomerClick(sender As Object, e As EventArgs)

        ' A positive id means an existing customer is being edited, so it is updated and the
        ' insert path is skipped.
        If SelectedCustomerId > 0 Then
            QB_상점_고객내용변경()
            Exit Sub
        End If

        If 해당고객존재검사() = True Then
            ' Whichever button is chosen, the save stops when the customer already exists.
            If MsgBox("우측 고객명단에 존재합니다 !!" & Chr(13) _
                      & "동일한 고객명단 입니다 !!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Exit Sub
            Else
                Exit Sub
            End If
        End If
        ' Both the contact and detail boxes must be non-empty before anything is inserted.
        If get_ContactTextBox().Text <> "" And get_DetailTextBox().Text <> "" Then
            ' This date text is reused by QN_상점신규가입 as the 입력일자 value, and to find the new row's
            ' REC afterwards.
            TextValue79 = "입력일자: " & Format(Now(), "yyyy-MM-dd")
            If QN_상점신규가입() = True Then
                FlagValue16 = False
                ' Reloading the data, then setting the search text to the new customer's name,
                ' makes the refilter show the added row.
                Call 심부름_Q_고객DB읽어오기()
                get_SearchTextBox().Text = InputTextBox().Text
                Call QN_읽은고객자료에서_Q고객만_분류하기_20230607()
                MsgBox("고객명단 추가완료 !!")
            Else
                MsgBox("고객명단 추가실패 !!", vbCritical)
            End If
        Else
            MsgBox("필수내용이 없음 ㅠㅡ", vbCritical)
            Exit Sub
        End If

    End Sub

    Private Sub Q_전화번호_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        ' The source box follows the mode flag. A search runs only for two or more characters, so
        ' "01" searches and "0" does not.
        If FlagValue19 = True Then
            _lastSearchText = get_SearchTextBox().Text
        Else
            _lastSearchText = GetSearchTextBox().Text
        End If

        If FlagValue19 = True Then
            If get_SearchTextBox().Text.Length > 1 Then Call QN_읽은고객자료에서_Q고객만_분류하기_20230607()
        Else
            If GetSearchTextBox().Text.Length > 1 Then Call Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()
        End If
    End Sub

    Private Sub OnPanelMouseDown(sender As Object, e As MouseEventArgs)

        ' Hides the panel for the current mode, but only when that mode's grid has at least one
        ' row.
        If FlagValue19 = True Then
            If get_OrderGrid().RowCount < 1 Then Exit Sub
            get_CanvasPanel().Visible = False
        Else
            If GetResultsGrid().RowCount < 1 Then Exit Sub
            GetCanvasPanel().Visible = False
        End If

    End Sub

    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub 퀵심부름_Q_자료선택_고객검색_CellContentDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        ' The double-clicked row index goes to 선택자료넣기 only if the active grid has rows.
        If FlagValue19 = True Then

            If get_OrderGrid().RowCount < 1 Then Exit Sub
        Else
            If GetResultsGrid().RowCount < 1 Then Exit Sub

        End If

        선택자료넣기(e.RowIndex)

    End Sub


    Private Sub OnGridCellEnter(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub OnGridCellLeave(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub SwapRoutePoints(sender As Object, e As EventArgs)

        ' The start-side texts and coordinates are saved in temporaries first, because the
        ' destination values overwrite them before they are written back to the other side.
        Dim PS_출발지명 = get_NoteInput().Text
        Dim PS_출발지_GPS = GetPhoneBox().Text
        Dim PS_도착지명칭 = GetAddressBox().Text
        Dim PS_도착지_GPS = GetNoteBox().Text
        Dim P_출발GPS = DestinationLatitude
        Dim P_출발지_주소 = DestinationLongitude

        get_NoteInput().Text = get_PickupInput().Text
        GetPhoneBox().Text = GetCommentBox().Text
        GetAddressBox().Text = get_AddressInput().Text
        GetNoteBox().Text = GetSearchBox().Text

        ' The DestinationLatitude/DestinationLongitude pair is swapped with the
        ' DestinationLongitude2/ContactPhone pair.
        DestinationLatitude = DestinationLongitude2
        DestinationLongitude = ContactPhone

        get_PickupInput().Text = PS_출발지명
        GetCommentBox().Text = PS_출발지_GPS
        get_AddressInput().Text = PS_도착지명칭
        GetSearchBox().Text = PS_도착지_GPS

        DestinationLongitude2 = P_출발GPS
        ContactPhone = P_출발지_주소

        ' Each map marker, 1 or 2, is redrawn only when both of its coordinates are non-empty
        ' after the swap.
        If DestinationLatitude <> "" And DestinationLongitude <> "" Then Call Q_심부름_퀵_Q_도착지_지도표시_20230602(1)

        If DestinationLongitude2 <> "" And ContactPhone <> "" Then Call Q_심부름_퀵_Q_도착지_지도표시_20230602(2)

    End Sub


    Private Sub OnGridCellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)


    End Sub

    ''' <summary>
    ''' Caller-ID entry point. It puts the number in the search box, reloads customer data, resets
    ''' CustomerListIndex to 0, shows the result panel and runs the search.
    ''' </summary>
    Public Sub CID_고객검색(ByVal S_전화번호 As String)

        HeaderPanel2().Visible = False
        GetSearchTextBox().Text = S_전화번호

        Call 심부름_Q_고객DB읽어오기()
        CustomerListIndex = 0
        GetCanvasPanel().Visible = True
        Call Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()

    End Sub

    Public Sub 담당기사_REC검색(ByVal PS_Q_담당기사 As String, ByRef PL_Q_담당기사_REC As Long)
        Dim PS_기사명 As String
        Dim Pl_REC As Long

        ' Linear scan over column "1". The first exact match writes its column "0" value to the
        ' ByRef argument. With no match, the argument keeps the value the caller passed in.
        For p행자료 As Integer = 0 To (get_ResultGrid().RowCount - 1)
            PS_기사명 = get_ResultGrid().Rows(p행자료).Cells("1").Value.ToString
            If PS_기사명 = PS_Q_담당기사 Then
                Pl_REC = 0
                Pl_REC = get_ResultGrid().Rows(p행자료).Cells("0").Value
                PL_Q_담당기사_REC = Pl_REC
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns True when ExecuteSQL returns anything other than -1. Type 2, 업종SEQ 12, 야간할증 0, 부가세 0
    ''' and 활성화_여부 '1' are literals.
    ''' </summary>
    Public Function QN_상점신규가입() As Boolean

        Dim S_SQL As String = ""
        S_SQL = "INSERT INTO 거래처G (회원사명,호출명칭,전화번호,고객주소,자료구분0_상점1_고객2,업종SEQ,야간할증,부가세"
        S_SQL = S_SQL & ",수정일자,고객사내코드,GPS_경도,GPS_위도,입력자"
        S_SQL = S_SQL & ",활성화_여부,그룹명,사무실팩스번호,지점명칭,전화번호메모,지번주소,입력일자)"
        S_SQL = S_SQL & " VALUES("
        ' Column mapping by position: 회원사명 comes from InputTextBox, 호출명칭 from the contact box,
        ' 전화번호 from the detail box and 고객주소 from the quantity box.
        S_SQL = S_SQL & "'" & EscapeSqlText(InputTextBox().Text) & "'"
        S_SQL = S_SQL & ",'" & EscapeSqlText(get_ContactTextBox().Text) & "'"
        S_SQL = S_SQL & ",'" & EscapeSqlText(get_DetailTextBox().Text) & "'"
        S_SQL = S_SQL & ",'" & EscapeSqlText(get_QuantityTextBox().Text) & "'"
        S_SQL = S_SQL & ",2"
        S_SQL = S_SQL & ",12"
        S_SQL = S_SQL & ",0"
        S_SQL = S_SQL & ",0"
        S_SQL = S_SQL & ",'" & Format(Now(), "yyyy-MM-dd") & "'"
        S_SQL = S_SQL & ",'" & EscapeSqlText(AppGlobals.GlobalState.DatabaseName) & "'"
        ' GPS_경도 takes DeliveryPhone and GPS_위도 takes PS_주소_GPS_위도, the same pair the coordinate
        ' label checks.
        S_SQL = S_SQL & ",'" & EscapeSqlText(DeliveryPhone) & "'"
        S_SQL = S_SQL & ",'" & EscapeSqlText(PS_주소_GPS_위도) & "'"
        S_SQL = S_SQL & ",'" & EscapeSqlText(AppGlobals.GlobalState.CurrentUser) & "'"
        S_SQL = S_SQL & ",'1'"
        S_SQL = S_SQL & ",'" & EscapeSqlText(NoteBox().Text) & "'"
        S_SQL = S_SQL & ",''"
        S_SQL = S_SQL & ",'" & EscapeSqlText(GetInputTextBox01().Text) & "'"
        S_SQL = S_SQL & ",'" & EscapeSqlText(GetInputTextBox03().Text) & "'"
        S_SQL = S_SQL & ",''"
        S_SQL = S_SQL & ",'" & EscapeSqlText(TextValue79) & "'"
        S_SQL = S_SQL & ")"

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(S_SQL) <> -1 Then
            QN_상점신규가입 = True
        Else
            MsgBox("고객자료구분 : 11", vbCritical)
            QN_상점신규가입 = False
        End If
        ' The address-book row is added only when ResultBox has text and the customer insert
        ' succeeded.
        If ResultBox().Text.Trim <> "" And QN_상점신규가입 = True Then
            Dim PL_고객점분류REC As Long = 0
            Dim PS_SQL_고객점명칭 As String = ""
            ' The new customer's REC is taken as the largest REC among type-2 rows with the same
            ' 입력일자 text, so it depends on TextValue79 matching the value just inserted.
            PS_SQL_고객점명칭 = "SELECT MAX(REC) FROM 거래처G"
            PS_SQL_고객점명칭 = PS_SQL_고객점명칭 & " WHERE (자료구분0_상점1_고객2=2)"
            PS_SQL_고객점명칭 = PS_SQL_고객점명칭 & " AND (입력일자='" & EscapeSqlText(TextValue79) & "')"
            ' Prefixing "0" lets Val turn an empty result into 0. For example, "" gives "0", which
            ' is 0, and "153" gives "0153", which is 153.
            PL_고객점분류REC = Val("0" & DataAccess2.ServerRegistry.Database.GetOneValue(PS_SQL_고객점명칭))

            Dim PS_SQL_고객주소 As String = ""
            PS_SQL_고객주소 = "INSERT INTO 거래처G_주소록 (회원사명,전화번호,고객주소,상세주소"
            PS_SQL_고객주소 = PS_SQL_고객주소 & ",고객사내코드,거래처REC,입력자,비고"
            PS_SQL_고객주소 = PS_SQL_고객주소 & ") VALUES("
            PS_SQL_고객주소 = PS_SQL_고객주소 & "'" & EscapeSqlText(InputTextBox().Text) & "'"
            PS_SQL_고객주소 = PS_SQL_고객주소 & ",'" & EscapeSqlText(get_DetailTextBox().Text) & "'"
            PS_SQL_고객주소 = PS_SQL_고객주소 & ",'" & EscapeSqlText(get_QuantityTextBox().Text) & "'"
            PS_SQL_고객주소 = PS_SQL_고객주소 & ",'" & EscapeSqlText(ResultBox().Text) & "'"
            PS_SQL_고객주소 = PS_SQL_고객주소 & ",'" & EscapeSqlText(AppGlobals.GlobalState.DatabaseName) & "'"
            PS_SQL_고객주소 = PS_SQL_고객주소 & ",'" & PL_고객점분류REC & "'"
            PS_SQL_고객주소 = PS_SQL_고객주소 & ",'" & EscapeSqlText(AppGlobals.GlobalState.CurrentUser) & "'"
            PS_SQL_고객주소 = PS_SQL_고객주소 & ",''"
            PS_SQL_고객주소 = PS_SQL_고객주소 & ")"
            ' A failure here only shows a message. The function still returns True because the
            ' customer row was saved.
            If DataAccess2.ServerRegistry.Database.ExecuteSQL(PS_SQL_고객주소) <> -1 Then
            Else
                MsgBox("고객자료구분 : 12", vbCritical)
            End If
        End If
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, for example it's
    ''' becomes it''s. Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

End Class
End Namespace
