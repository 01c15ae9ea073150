' Converts map coordinates between an "X·Y" text form and a fixed 25-character form, redraws the
' map info panel for the bundled-call grid, turns typed search text into grid refreshes, and
' writes a bundled call's waiting record back to the database. MAPCoordinate520 and
' MAPNormalizeCoordinates undo each other: the first pads X to five zero-filled characters and Y
' to twenty space-filled ones, and the second strips that padding and puts the separator back.
' 지도_다시그리기 walks GroupCallGrid and passes normalized coordinates to the browser helper.
' 전표내용변경_D_묶음콜_20241018 copies the form fields g_차량배차일자 and g_출발지1 into the updated row.
Imports LayoutHelpers
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration
Imports ItemNotification

Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents CHK_신규콜_선택시_자동클릭 As System.Windows.Forms.CheckBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    ''' <summary>
    ''' Read only by 전표내용변경_D_묶음콜_20241018 as the dispatch date and first origin. Each is joined to
    ''' "" there, so Nothing is written as empty text.
    ''' </summary>
    Dim g_차량배차일자 As String
    Dim g_출발지1 As String


    ''' <summary>
    ''' Example: "123·ABC" gives X "123" and Y "ABC", which become "00123" plus "ABC" and 17 spaces,
    ''' for 25 characters in all. Empty input returns "". Input without "·" comes back unchanged. An
    ''' X longer than five characters keeps only its first five.
    ''' </summary>
    Function MAPCoordinate520(ByVal sCoordinate) As Object
        Dim nPos As Integer
        Dim tempX As String
        Dim tempY As String
        Dim tmp As String

        If ("" & sCoordinate = "") Then Return ""

        nPos = InStr(sCoordinate, "·")
        If nPos < 1 Then Return sCoordinate

        tempX = Mid(sCoordinate, 1, nPos - 1)
        tempY = Mid(sCoordinate, nPos + 1)

        If Len(tempX) > 5 Then tempX = Mid(tempX, 1, 5)
        If Len(tempY) > 20 Then tempY = Mid(tempY, 1, 20)

        tmp = "00000" & tempX
        ' Mid from position Length-4 keeps the last five characters. For "00000123" (length 8) it
        ' starts at 4 and gives "00123".
        tempX = Mid(tmp, tmp.Length - 4)

        ' Padding with 40 spaces and then taking 20 makes Y exactly 20 characters, whether it was
        ' short or already cut.
        tmp = tempY & Space(40)
        tempY = Mid(tmp, 1, 20)

        Return tempX & tempY

    End Function

    ''' <summary>
    ''' Only a 25-character value is decoded. Anything else is returned as text. Example: "00123ABC"
    ''' followed by 17 spaces gives "123·ABC".
    ''' </summary>
    Function MAPNormalizeCoordinates(ByVal sCoordinate520) As Object
        Dim tempX As Object
        Dim tempY As Object

        If Len("" & sCoordinate520) <> 25 Then Return "" & sCoordinate520 'Length Check

        tempX = Mid(sCoordinate520, 1, 5)
        tempY = Mid(sCoordinate520, 6, 20)

        ' The loop ends on an empty string because Mid("",1,1) is "". An all-zero X therefore ends
        ' up empty and is set to "0" below.
        Do While (Mid(tempX, 1, 1) = "0")
            tempX = Mid(tempX, 2)
        Loop
        If tempX = "" Then tempX = "0"

        ' The Len > 1 guard leaves at least one character, so an all-space Y keeps a single space.
        Do While (Len(tempY) > 1) And (Mid(tempY, Len(tempY), 1) = " ")
            tempY = Mid(tempY, 1, Len(tempY) - 1)
        Loop
        MAPNormalizeCoordinates = tempX & "·" & tempY

    End Function

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnBundleCallClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        묶음호출하기()
    End Sub


    Sub 지도_다시그리기()
        Dim S_출발지 As String = ""
        Dim S_도착지 As String = ""
        Dim S_출발_도착 As Boolean
        Dim S_마지막_체크 As Boolean
        Dim i_묶음_체크_ As Integer
        Dim S_콜번호 As String
        Dim S_콜번호_출발 As String = ""
        Dim S_콜번호_도착 As String = ""
        Dim S_출발시간 As String
        Dim i_번호 As Integer

        If GroupCallGrid.RowCount <= 0 Then Exit Sub
        For i_번호 = 0 To GroupCallGrid.RowCount - 1
            S_콜번호 = GroupCallGrid.Rows(i_번호).Cells("전표번호").Value.ToString.Trim
            S_출발지 = GroupCallGrid.Rows(i_번호).Cells("출발지").Value.ToString.Trim
            S_도착지 = GroupCallGrid.Rows(i_번호).Cells("도착지").Value.ToString.Trim

            S_콜번호_출발 = GroupCallGrid.Rows(i_번호).Cells("출발지차량번호").Value.ToString.Trim
            S_콜번호_도착 = GroupCallGrid.Rows(i_번호).Cells("도착지차량번호").Value.ToString.Trim
            ' Val reads the leading number, and any non-numeric text gives 0. Str puts a leading
            ' space before positive numbers, hence the Trim. "12.5" becomes 12500, then " 12500",
            ' then "12500".
            S_출발시간 = Str(Val(GroupCallGrid.Rows(i_번호).Cells("HH_MM").Value.ToString.Trim) * 1000).Trim + ""

            S_출발_도착 = False
            If i_번호 = 0 Then S_출발_도착 = True


            i_묶음_체크_ = 0
            ' Column 0 holds the row's checkbox. A checked row sets the flag to 1.
            If GroupCallGrid.Rows(i_번호).Cells(0).Value = True Then
                i_묶음_체크_ = 1
            End If

            '마지막 번호 D 관제에서 묶음콜 오류 수정 20170317
            S_마지막_체크 = False
            ' Marks the final row, just as row 0 is marked as the start above.
            If i_번호 = GroupCallGrid.RowCount - 1 Then
                S_마지막_체크 = True
            Else
                S_마지막_체크 = False
            End If

            S_콜번호 = ""

            ' The GlobalState coordinates go through MAPNormalizeCoordinates. A 25-character
            ' padded value reaches the browser in X·Y form, and any other value passes through
            ' unchanged.
            BrowserScriptHelper.ShowInfoPanel(GetMapBrowser(), MAPNormalizeCoordinates(GlobalState.좌표_출동지_x), MAPNormalizeCoordinates(GlobalState.좌표_출동지_y), "", "", "", False, False, "")    '이게 실행

        Next i_번호
    End Sub


    Private Sub OnFormShown(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OnSearchKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' ProcessKey is reported while the IME is composing Hangul. Skipping it keeps half-built
        ' syllables from starting a search.
        If e.KeyCode = Keys.ProcessKey Then ''한글의 경우는 스킵한다..
            Exit Sub
        End If


        _lastSearchText = SearchTextBox.Text
        If _lastSearchText = "" Then
            SearchTextBox.Text = ""
            Exit Sub
        End If


        ' A search runs only when the trimmed text is longer than one character. Empty text is
        ' cleared, and a single character does nothing.
        If _lastSearchText.Trim.Length > 1 Then
            RefreshGridRows()
            Exit Sub
        End If
        Exit Sub
    End Sub

    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Maps an initial consonant to the first syllable of its row and a code from 101 to 114. For
    ''' example, "ㄷ" gives "다" and 103. Any other input gets 120 and leaves at once.
    ''' </summary>
    Sub 초성_한자검색_인경우(ByVal S_버턴 As String)
        Dim g_검색_한글 As String
        Dim i_한글_번호 As Integer


        g_검색_한글 = S_버턴
        i_한글_번호 = 0

        Select Case S_버턴
            Case "ㄱ"
                g_검색_한글 = "가"
                i_한글_번호 = 101
            Case "ㄴ"
                i_한글_번호 = 102
                g_검색_한글 = "나"
            Case "ㄷ"
                i_한글_번호 = 103
                g_검색_한글 = "다"
            Case "ㄹ"
                i_한글_번호 = 104
                g_검색_한글 = "라"
            Case "ㅁ"
                i_한글_번호 = 105
                g_검색_한글 = "마"
            Case "ㅂ"
                i_한글_번호 = 106
                g_검색_한글 = "바"
            Case "ㅅ"
                i_한글_번호 = 107
                g_검색_한글 = "사"
            Case "ㅇ"
                i_한글_번호 = 108
                g_검색_한글 = "아"
            Case "ㅈ"
                i_한글_번호 = 109
                g_검색_한글 = "자"
            Case "ㅊ"
                i_한글_번호 = 110
                g_검색_한글 = "차"
            Case "ㅋ"
                i_한글_번호 = 111
                g_검색_한글 = "카"
            Case "ㅌ"
                i_한글_번호 = 112
                g_검색_한글 = "타"
            Case "ㅍ"
                i_한글_번호 = 113
                g_검색_한글 = "파"
            Case "ㅎ"
                i_한글_번호 = 114
                g_검색_한글 = "하"
            Case Else
                i_한글_번호 = 120
        End Select

        If i_한글_번호 = 120 Then Exit Sub

    End Sub

    ''' <summary>
    ''' Fills slots 1–14 with consonants, 15–20 with A–F, and the digits 0–5 at RecordFieldIndex and
    ''' 22–26. Slot 0 is not touched here.
    ''' </summary>
    Sub 초기항목읽어오기()
        _driverNameList(1) = "ㄱ"
        _driverNameList(2) = "ㄴ"
        _driverNameList(3) = "ㄷ"
        _driverNameList(4) = "ㄹ"
        _driverNameList(5) = "ㅁ"
        _driverNameList(6) = "ㅂ"
        _driverNameList(7) = "ㅅ"
        _driverNameList(8) = "ㅇ"
        _driverNameList(9) = "ㅈ"
        _driverNameList(10) = "ㅊ"
        _driverNameList(11) = "ㅋ"
        _driverNameList(12) = "ㅌ"
        _driverNameList(13) = "ㅍ"
        _driverNameList(14) = "ㅎ"

        _driverNameList(15) = "A"
        _driverNameList(16) = "B"
        _driverNameList(17) = "C"
        _driverNameList(18) = "D"
        _driverNameList(19) = "E"
        _driverNameList(20) = "F"

        _driverNameList(RecordFieldIndex) = "0"
        _driverNameList(22) = "1"
        _driverNameList(23) = "2"
        _driverNameList(24) = "3"
        _driverNameList(25) = "4"
        _driverNameList(26) = "5"
    End Sub

    ''' <summary>
    ''' Returns True only when the UPDATE reports more than zero affected rows. An empty slip number
    ''' shows an error and returns False before any query is built. Single quotes in text values are
    ''' doubled. GlobalState.SqlKeyword is added just before the WHERE clause.
    ''' </summary>
    Function 전표내용변경_D_묶음콜_20241018(ByVal S_묶음콜_ID As String, ByVal S_전표번호 As String) As Boolean

        ' The server time is read once, so the receipt, input and call date columns all get the
        ' same value.
        Dim strDateTime = ServerRegistry.Server01.GetSqlDateTime2
        Dim strReceiveTime = strDateTime

        If S_전표번호 = "" Then
            MsgBox("전표번호 미입력시 전표수정을 수행할 수 없습니다", MsgBoxStyle.Critical)
            Return False
        End If

        Dim strQuery As String
        strQuery = "Update Call_Waiting_D Set "

        strQuery = strQuery & " 대기상태=0"
        strQuery = strQuery & ", 접수년월일='" & strDateTime & "'"
        strQuery = strQuery & ", 배차일자='" & ("" & g_차량배차일자).Replace("'", "''") & "'"
        strQuery = strQuery & ", 운행차번호=" & _driverOnlineTicks & ""
        strQuery = strQuery & ", 긴급콜=" & DispatchRecordFields(9) & ", 내륙=" & GlobalState.g_내륙 & ""
        strQuery = strQuery & ", 배차순번=1"
        strQuery = strQuery & ", 출발지1='" & ("" & g_출발지1).Replace("'", "''") & "'"
        strQuery = strQuery & ", 출발지2='" & ("" & AgencyName).Replace("'", "''") & "'"
        strQuery = strQuery & ""
        strQuery = strQuery & ", 입력일시='" & strDateTime & "'"
        strQuery = strQuery & ""
        strQuery = strQuery & ", 호출일자='" & strDateTime & "'"
        strQuery = strQuery & "" & GlobalState.SqlKeyword & ""
        strQuery = strQuery & " Where 전표번호='" & S_전표번호.Replace("'", "''") & "'"
        strQuery = strQuery & ""

        ' These globals are set before the update runs, so they hold these values even when the
        ' update fails.
        ItemNotifier.SecondaryValue = _driverOnlineTicks '직접할당
        GlobalState.g_소속사 = 1 '직접할당
        GlobalState.retryCount = 1 '직접할당

        If ServerRegistry.Server01.ExecuteSQL(strQuery) > 0 Then
            GlobalState.g_전표번호 = 0 '직접할당

            전표내용변경_D_묶음콜_20241018 = True

            ' Runs only after a successful update. It deletes CallSMS_D rows with a ReceiveTime
            ' more than 365 days before the current server date, and its row count is not checked.
            ServerRegistry.Server01.ExecuteSQL("Delete From CallSMS_D Where ReceiveTime<GetDate()-365")

        Else
            MsgBox("전표번호 변경작업에 실패하였습니다", MsgBoxStyle.Critical)
            ' Logs the failure together with GlobalState.LastErrorMessage, so the cause can be
            ' traced later.
            RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, "전표변경실패-" + GlobalState.LastErrorMessage)

            전표내용변경_D_묶음콜_20241018 = False
            Exit Function
        End If


    End Function

End Class
End Namespace
