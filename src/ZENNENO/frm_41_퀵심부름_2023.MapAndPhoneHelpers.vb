' These routines serve an errand-order form with several jobs: coordinate string conversion,
' great-circle distance, search date bounds, phone number checks and formatting, loading customer
' values from the database, and input highlighting. A colon-separated coordinate converts to and
' from a fixed 25-character form made of a 5-digit part and a 20-digit part. Two navigation
' helpers share the form field FlagValue12 with their DocumentCompleted handlers: each clears the
' flag and attaches its handler before navigating, then pumps messages until the handler sets the
' flag or roughly 500 polls pass. The phone Enter handler depends on the length rules, which count
' hyphens, so it works with numbers in the hyphenated shape the formatting routine produces.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits Form

    '----------------------------------
    '좌표계산 2개 함수
    Function MAPCoordinate520(sCoordinate) '16진좌표 520좌표로
        ' Builds the fixed form by padding the part before the first colon to 5 digits and the
        ' part after it to 20. For example, "127:5" gives "00127" plus "5" followed by 19 zeros,
        ' which is 25 characters.
        Dim iCoord1 As Integer
        Dim sCoord1, sCoord2, sCoord3 As String
        ' Nothing or empty input returns an empty string rather than a padded zero coordinate.
        If "" & sCoordinate = "" Then Return ""
        iCoord1 = InStr(sCoordinate, ":")
        ' Input without a colon is returned unchanged.
        If iCoord1 < 1 Then
            MAPCoordinate520 = sCoordinate
            Exit Function
        End If
        sCoord1 = Mid(sCoordinate, 1, iCoord1 - 1)
        sCoord2 = Mid(sCoordinate, iCoord1 + 1)
        ' Overlong parts are truncated first so that the padding below always yields exactly 5 and
        ' 20 characters.
        If Len(sCoord1) > 5 Then sCoord1 = Mid(sCoord1, 1, 5)
        If Len(sCoord2) > 20 Then sCoord2 = Mid(sCoord2, 1, 20)
        sCoord3 = "000000" & sCoord1
        ' Zeros are prefixed and the rightmost 5 characters are kept, so "127" becomes "00127".
        sCoord1 = Mid(sCoord3, Len(sCoord3) - (5 - 1))
        sCoord3 = sCoord2 & "0000000000000000000000000"
        ' Zeros are appended and the first 20 characters are kept, so the fraction is
        ' right-padded.
        sCoord2 = Mid(sCoord3, 1, 20)
        MAPCoordinate520 = sCoord1 & sCoord2
    End Function

    Function MAPNormalizeCoordinates(sCoordinate520) '520좌표 사람좌표로
        ' Only 25-character input is split back into two parts; any other length is returned as
        ' text unchanged.
        If Len("" & sCoordinate520) <> 25 Then
            MAPNormalizeCoordinates = "" & sCoordinate520
            Exit Function
        End If
        Dim sCoord1, sCoord2
        sCoord1 = Mid(sCoordinate520, 1, 5)
        sCoord2 = Mid(sCoordinate520, 5 + 1, 20)
        ' Leading zeros are stripped from the 5-digit part, and an all-zero part becomes "0".
        While Mid(sCoord1, 1, 1) = "0"
            sCoord1 = Mid(sCoord1, 1 + 1)
        End While
        If sCoord1 = "" Then
            sCoord1 = "0"
        End If
        ' Trailing zeros are stripped while keeping at least one character, so "00127" plus
        ' "5000…" gives "127:5". An original "127:50" also comes back as "127:5".
        While Len(sCoord2) > 1 And Mid(sCoord2, Len(sCoord2), 1) = "0"
            sCoord2 = Mid(sCoord2, 1, Len(sCoord2) - 1)
        End While
        MAPNormalizeCoordinates = sCoord1 & ":" & sCoord2
    End Function
    '----------------------------------
    '----------------------------------
    Private Sub HideOnFormClosed(sender As Object, e As FormClosedEventArgs)
        Me.Hide()
    End Sub
    '----------------------------------
    '----------------------------------
    '지도 초기화 객체
    '----------------------------------
    '------------------------------------------
    '연락처 엔터 설정
    Private Sub SendKeysOnKeyPress(sender As Object, e As KeyPressEventArgs)
        ' Enter is turned into a Tab keystroke so that focus moves to the next control.
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{tab}")
        End If
    End Sub
    '------------------------------------------
    '------------------------------------------
    '목적지 전체 콜 클릭
    Private Sub SearchOnKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' IME processing keystrokes are ignored so that the search does not run while Hangul
        ' composition is still in progress.
        If e.KeyCode = Keys.ProcessKey Then Return
        Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()

    End Sub
    '------------------------------------------
    '------------------------------------------
    '지도 활성화
    Private Sub NavigateAndWait(ByVal wb As WebBrowser, ByVal address As String)
        ' The browser is stored in WebBrowserMain because the completion handler checks the ready
        ' state of that field.
        Me.WebBrowserMain = wb
        FlagValue12 = False
        ' The handler is attached before Navigate so that a fast completion is not missed.
        AddHandler Me.WebBrowserMain.DocumentCompleted, AddressOf OnDocumentCompleted
        WebBrowserMain.Navigate(address)

        ' Sleeping 10 ms and calling DoEvents lets the browser raise its events on this UI thread.
        ' After about 500 polls, at least 5 seconds, the wait gives up without the page being
        ' complete.
        Dim iLoop As Integer = 0
        While Not FlagValue12
            iLoop += 1
            Threading.Thread.Sleep(10)
            Application.DoEvents()
            If iLoop > 500 Then
                Exit While
            End If
        End While

        ' The handler is removed again here because a timeout leaves it attached. The flag is then
        ' cleared for the next call.
        RemoveHandler Me.WebBrowserMain.DocumentCompleted, AddressOf OnDocumentCompleted
        FlagValue12 = False
    End Sub
    '지도 로딩후 종료
    Private Sub OnDocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        ' DocumentCompleted can fire once for each frame, so the flag is set only when the whole
        ' browser reports Complete.
        If Me.WebBrowserMain.ReadyState = WebBrowserReadyState.Complete Then
            FlagValue12 = True
            RemoveHandler WebBrowserMain.DocumentCompleted, AddressOf OnDocumentCompleted
        End If
    End Sub
    '지도 함수
    Private Function ToRadians(ByVal degrees As Double) As Double
        ' Converts degrees to radians; for example, 180 becomes π.
        Return degrees * Math.PI / 180.0
    End Function

    ''' <summary>
    ''' Takes two latitude/longitude pairs in degrees and returns the distance in metres. One degree
    ''' of latitude gives a ≈ 7.615e-5 and atan2 ≈ 0.0087266, so the result is 12753 × 0.0087266 ×
    ''' 1000 ≈ 111,290 m.
    ''' </summary>
    Public Function MapGetDistance(ByVal dLat1Arg As Double, ByVal dLng1Arg As Double, ByVal dLat2Arg As Double, ByVal dLng2Arg As Double) As Double
        Dim dblLat1, dblLong1, dblLat2, dblLong2 As Double
        Dim dblDLat, dblDLong, dblA As Double



        '위도 경도를 라디언 값으로 변환
        dblLat1 = ToRadians(dLat1Arg)
        dblLong1 = ToRadians(dLng1Arg)

        dblLat2 = ToRadians(dLat2Arg)
        dblLong2 = ToRadians(dLng2Arg)

        '위도/ 경도 차이
        dblDLong = dblLong2 - dblLong1
        dblDLat = dblLat2 - dblLat1

        '하버사인/ 하버사인 방식. 더 복잡한 방식은 타원을 사용합니다.
        dblA = (Math.Sin(dblDLat / 2) ^ 2) + Math.Cos(dblLat1) * Math.Cos(dblLat2) * (Math.Sin(dblDLong / 2) ^ 2)

        '지구의 직경(킬로미터) 사용, 반환값: 미터
        MapGetDistance = 12753 * Math.Atan2(Math.Sqrt(dblA), Math.Sqrt(1 - dblA)) * 1000


        ' The result is already held in the function name, and this line returns it.
        Return MapGetDistance

    End Function

    '-------------------------------------------------------------------------
    '시작일자, 종료일자 계산하기 (시작일 리턴변수 , 종료일 리턴변수 )

    Public Sub P시작종료일자계산하기(D시작일자 As String, d종료일자 As String, ByRef 시작일자 As String, ByRef 종료일자 As String)

        ' The current hour selects the search window. Between 00 and 06 with start date = end date
        ' = today, the window runs from 23:00:00 yesterday to 23:59:59 today. Other ranges in
        ' those hours run from 11:00:00 on the start date to 10:59:59 on the day after the end
        ' date. At other hours, the window runs from midnight on the start date to midnight after
        ' the end date.
        Dim n현재일자 As String
        ' Today is formatted with a resource pattern and compared as a string to D시작일자, so the
        ' caller must pass dates in that same format.
        n현재일자 = Format(Now(), StringTable.StringTable.GetResourceString(1154758))

        '현재시간이 00시부터 06시대까지일때
        If (Hour(Now()) >= 0 And Hour(Now()) <= 6) Then

            '검색기간이 같은날이면
            If D시작일자 = d종료일자 Then
                '검색시작일이 오늘 날짜이면
                If n현재일자 = D시작일자 Then
                    시작일자 = DateAdd("d", -1, D시작일자) & " 23:00:00" '어제 23시부터
                    종료일자 = D시작일자 & " 23:59:59" '오늘 24시까지
                Else
                    시작일자 = D시작일자 & " 11:00:00" '오늘 11시부터
                    종료일자 = DateAdd("d", 1, d종료일자) & " 10:59:59" '내일 11시까지
                End If
            Else
                시작일자 = D시작일자 & " 11:00:00"
                종료일자 = DateAdd("d", 1, d종료일자) & " 10:59:59"
            End If
        Else
            시작일자 = D시작일자 & " 00:00:00"
            종료일자 = DateAdd("d", 1, d종료일자) & " 00:00:00"
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        ' Hides the form instead of closing it, so the instance and its field values are kept.
        Me.Hide()
    End Sub

    Private Sub ShowColoredMessage(ByVal wb As WebBrowser, ByVal title As String, ByVal msg As String, rgb As Color)
        ' Joins the title, the message and an HTML colour into one string argument for a page
        ' script function.
        title = title & StringTable.StringTable.GetResourceString(1154982) & msg & StringTable.StringTable.GetResourceString(1155000)
        ' Rebuilding the colour from R, G and B gives a colour without a name, so ToHtml returns
        ' "#RRGGBB" instead of a colour name.
        title = title & StringTable.StringTable.GetResourceString(1155020) & ColorTranslator.ToHtml(Color.FromArgb(rgb.R, rgb.G, rgb.B)) & StringTable.StringTable.GetResourceString(1155046)
        ' The page must already be loaded in wb, so that wb.Document exists when the script is
        ' invoked.
        wb.Document.InvokeScript(StringTable.StringTable.GetResourceString(1155074), New String() {title})
    End Sub

    Private Sub ShowCyanMessage(ByVal wb As WebBrowser, ByVal title As String, ByVal msg As String)
        ' Uses RGB 0, 238, 238 as the cyan colour.
        ShowColoredMessage(wb, title, msg, Color.FromArgb(0, 238, 238))
    End Sub
    '-------------------------------------------------------------------------
    '-------------------------------------------------------------------------
    '지도 활성화
    Private Sub NavigateAndWaitForPage(ByVal wb As WebBrowser, ByVal address As String)
        ' Works the same way as NavigateAndWait but is paired with its own handler,
        ' OnPageDocumentCompleted.
        Me.WebBrowserMain = wb
        FlagValue12 = False
        AddHandler Me.WebBrowserMain.DocumentCompleted, AddressOf OnPageDocumentCompleted
        WebBrowserMain.Navigate(address)

        Dim iLoop As Integer = 0
        While Not FlagValue12
            iLoop += 1
            Threading.Thread.Sleep(10)
            Application.DoEvents()
            If iLoop > 500 Then
                Exit While
            End If
        End While

        RemoveHandler Me.WebBrowserMain.DocumentCompleted, AddressOf OnPageDocumentCompleted
        FlagValue12 = False
    End Sub
    '지도 로딩후 종료
    Private Sub OnPageDocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        If Me.WebBrowserMain.ReadyState = WebBrowserReadyState.Complete Then
            FlagValue12 = True
            RemoveHandler WebBrowserMain.DocumentCompleted, AddressOf OnPageDocumentCompleted
        End If
    End Sub
    '-------------------------------------------------------------------------
    Private Sub OnFormLoad(sender As Object, e As EventArgs)
        ' Runs in this order: write status D, prepare the update file, stop and restart the sub
        ' program from its global name and path, then write status A. The result of KillAndRunSub
        ' does not change that flow.
        CallSubUpdate.CallSubUpdater.WriteRequestStatusD()
        CallSubUpdate.CallSubUpdater.EnsureUpdateFileReady()
        If CallSubUpdate.CallSubUpdater.KillAndRunSub(AppGlobals.GlobalState.SubProgramName, AppGlobals.GlobalState.SubProgramPath) Then
        End If
        CallSubUpdate.CallSubUpdater.WriteRequestStatusA()
    End Sub

    '전화번호 글자수 체크
    Public Function 전화번호_글자수_오류확인(S_확인전화번호 As String) As Boolean
        ' Returns False when the length is too short, counting hyphens. "02" numbers need more
        ' than 10 trimmed characters ("02-123-4567" is 11), "070" numbers need at least 13
        ' ("070-1234-5678"), and other numbers need at least 12 untrimmed characters
        ' ("010-123-4567").
        If Mid(S_확인전화번호, 1, 2) = "02" Then
            If Len(S_확인전화번호.Trim) > 10 Then
            Else
                Return False
            End If
        ElseIf Mid(S_확인전화번호, 1, 3) = "070" Then
            If Len(S_확인전화번호.Trim) < 13 Then
                Return False
            End If
        Else
            If Len(S_확인전화번호) < 12 Then
                Return False
            End If
        End If
        Return True
    End Function

    '심부름 편집 문의 전화번호 정리하기
    Public Sub 심부름_전화번호_정리하기(ByRef S입력전화번호 As String)

        ' Spaces and hyphens are removed first so that the length reflects only the digits.
        S입력전화번호 = Trim(Replace(S입력전화번호, " ", ""))
        S입력전화번호 = Trim(Replace(S입력전화번호, "-", ""))

        ' Formatting is chosen by length. For example, "15881234" becomes "1588-1234", "021234567"
        ' becomes "02-123-4567", a 10-digit number splits as 2-4-4 after "02" or 3-3-4 otherwise,
        ' and "01012345678" becomes "010-1234-5678".
        Select Case Len(S입력전화번호)
            Case 8
                S입력전화번호 = Mid(S입력전화번호, 1, 4) & "-" & Mid(S입력전화번호, 5, 4)

            Case 9
                S입력전화번호 = Mid(S입력전화번호, 1, 2) & "-" & Mid(S입력전화번호, 3, 3) & "-" & Mid(S입력전화번호, 6, 4)

            Case 10
                If Mid(S입력전화번호, 1, 2) = "02" Then
                    S입력전화번호 = Mid(S입력전화번호, 1, 2) & "-" & Mid(S입력전화번호, 3, 4) & "-" & Mid(S입력전화번호, 7, 4)
                Else
                    S입력전화번호 = Mid(S입력전화번호, 1, 3) & "-" & Mid(S입력전화번호, 4, 3) & "-" & Mid(S입력전화번호, 7, 4)
                End If


            Case 11
                S입력전화번호 = Mid(S입력전화번호, 1, 3) & "-" & Mid(S입력전화번호, 4, 4) & "-" & Mid(S입력전화번호, 8, 4)

            ' Other lengths are left stripped of spaces and hyphens but without new hyphens.
            Case Else
        End Select


    End Sub
    '----------------------------------------------------------------------------------------
    Public Sub 기존고객자료읽어오기()
        Dim cn As New SqlConnection
        Dim dr As SqlDataReader = Nothing
        Dim E_고객전화번호 As New AutoCompleteStringCollection()
        Dim M_메모 As New AutoCompleteStringCollection()
        Dim J_참고사항 As New AutoCompleteStringCollection()

        Dim SSQL As String = ""

        ' The query is built from resource fragments, with the database name inserted between the
        ' second and third fragments.
        SSQL = StringTable.StringTable.GetResourceString(1155204)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(1155278) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1155312)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(1155320)

        Try
            ' GetReader fills cn and dr by reference. The loop below then adds the phone, memo and
            ' note column values of each row to the three collections.
            DataAccess2.ServerRegistry.Database.GetReader(cn, SSQL, dr)

            While dr.Read

                E_고객전화번호.Add(dr.Item(StringTable.StringTable.GetResourceString(1155374)))
                M_메모.Add(dr.Item(StringTable.StringTable.GetResourceString(1155382)))
                J_참고사항.Add(dr.Item(StringTable.StringTable.GetResourceString(1155390)))

            End While

            DataAccess2.ServerRegistry.Database.CloseReader(cn, dr)

        Catch ex As Exception

            ' The reader is also closed on failure, before the error is logged with code 0.
            DataAccess2.ServerRegistry.Database.CloseReader(cn, dr)

            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(1155402), StringTable.StringTable.GetResourceString(1155418), AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(1155442),
                                           0, StringTable.StringTable.GetResourceString(1155458))

        End Try

    End Sub
    '----------------------------------------------------------------------------------------

    Private Sub OnPhoneKeyPress(sender As Object, e As KeyPressEventArgs)

        ' Only Enter triggers the check, and blank input is ignored.
        If e.KeyChar = ChrW(Keys.Enter) Then
            If NoteInput.Text.Trim = "" Then Exit Sub

            If 전화번호_글자수_오류확인(NoteInput.Text) = False Then
                ' IndexValue7 counts consecutive failures. The first failure shows the message and
                ' refocuses the box, and the second clears the text and resets the counter without
                ' a message.
                IndexValue7 += 1
                If IndexValue7 > 1 Then
                    IndexValue7 = 0
                    NoteInput.Text = ""
                    Exit Sub
                End If
                MsgBox("연락처[전화번호] 글자수 확인", MsgBoxStyle.Critical)
                NoteInput.Focus()
                Exit Sub
            End If

            Exit Sub
        End If

    End Sub

    Private Sub HighlightInputsOnEnter(sender As Object, e As EventArgs)
        ' Each Enter handler paints one panel and its input yellow to show which field is active.
        GetFooterPanel().BackColor = Color.Yellow
        GetPhoneBox().BackColor = Color.Yellow
    End Sub
    Private Sub HighlightPhoneOnEnter(sender As Object, e As EventArgs)
        GetPhonePanel().BackColor = Color.Yellow
        NoteInput.BackColor = Color.Yellow
    End Sub
    Private Sub HighlightAddressOnEnter(sender As Object, e As EventArgs)
        GetFormPanel().BackColor = Color.Yellow
        PickupInput.BackColor = Color.Yellow
    End Sub
    Private Sub HighlightTimeOnEnter(sender As Object, e As EventArgs)
        GetListPanel().BackColor = Color.Yellow
        GetCommentBox().BackColor = Color.Yellow
    End Sub
    Private Sub HighlightPriceOnEnter(sender As Object, e As EventArgs)
        GetHeaderPanel2().BackColor = Color.Yellow
        GetAddressBox().BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Sets the same pair that HighlightPriceOnEnter painted back to white. ClearHighlightMemo and
    ''' ClearHighlightName do the same for their pairs.
    ''' </summary>
    Private Sub ClearHighlightPrice(sender As Object, e As EventArgs)
        GetHeaderPanel2().BackColor = Color.White
        GetAddressBox().BackColor = Color.White
    End Sub
    Private Sub HighlightMemoOnEnter(sender As Object, e As EventArgs)
        MainPanel.BackColor = Color.Yellow
        AddressInput.BackColor = Color.Yellow
    End Sub
    Private Sub ClearHighlightMemo(sender As Object, e As EventArgs)
        MainPanel.BackColor = Color.White
        AddressInput.BackColor = Color.White
    End Sub
    Private Sub HighlightNoteOnEnter(sender As Object, e As EventArgs)
        GetContentPanel().BackColor = Color.Yellow
        GetNoteBox().BackColor = Color.Yellow
    End Sub
    Private Sub ClearHighlightName(sender As Object, e As EventArgs)
        GetContentPanel().BackColor = Color.White
        GetNoteBox().BackColor = Color.White
    End Sub
    '----------------------------------------------------------------------------------------
End Class
End Namespace
