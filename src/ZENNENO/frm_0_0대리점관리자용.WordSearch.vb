' Filters the rows of OrderGrid by a search text and copies each match into DealerGrid3, colouring
' its name cell by a status code and counting statuses into six labels. When B_대리점서버용 is set, each
' match is also copied into the DealerGrid3 of the form returned by 대리점관리자용라인쇄. _lastSearchText is
' the shared search state: right mouse presses snapshot the box text into it, the clear handler
' empties it, and 단어검색시작하기 reads it and may rewrite it. 읽은기사_표시하기_20201103 calls 단어검색시작하기 once per
' row, then sets _listLoaded and calls 선택기사접수현황보기.
Imports System.Math
Imports System.Runtime.InteropServices.Marshal
Imports VB = Microsoft.VisualBasic


Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Maps a button caption to a search kind (101–114) and a set of initial consonants that groups
    ''' plain, tense and aspirated forms, e.g. "ㄱ" gives 101 and "ㄱㄲㅋ".
    ''' </summary>
    Public Sub 초성_한자검색_인경우(S_버턴 As String)
        Dim s_검색항목내용 As String = S_버턴
        Dim 검색종류 As Integer = 0
        Select Case S_버턴
            Case "ㄱ" : 검색종류 = 101 : s_검색항목내용 = "ㄱㄲㅋ"
            Case "ㄴ" : 검색종류 = 102 : s_검색항목내용 = "ㄴ"
            Case "ㄷ" : 검색종류 = 103 : s_검색항목내용 = "ㄷㄸㅌ"
            Case "ㄹ" : 검색종류 = 104 : s_검색항목내용 = "ㄹ"
            Case "ㅁ" : 검색종류 = 105 : s_검색항목내용 = "ㅁ"
            Case "ㅂ" : 검색종류 = 106 : s_검색항목내용 = "ㅂㅃㅍ"
            Case "ㅅ" : 검색종류 = 107 : s_검색항목내용 = "ㅅㅆ"
            Case "ㅇ" : 검색종류 = 108 : s_검색항목내용 = "ㅇ"
            Case "ㅈ" : 검색종류 = 109 : s_검색항목내용 = "ㅈㅉㅊ"
            Case "ㅎ" : 검색종류 = 110 : s_검색항목내용 = "ㅎ"
            Case "가" : 검색종류 = 111 : s_검색항목내용 = "가나다라마바사아자차카타파하"
            Case "전체" : 검색종류 = 112 : s_검색항목내용 = ""
            Case "초기화" : 검색종류 = 113 : s_검색항목내용 = ""
            Case "돋보기" : 검색종류 = 114 : s_검색항목내용 = ""
            ' Any caption not listed gets kind 120, which leads to the early exit below.
            Case Else
                검색종류 = 120
        End Select

        If 검색종류 = 120 Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' ProcessKey (IME composition) is ignored. Ctrl+V shows a paste hint. For any other key, a
    ''' hint appears when the box text is more than two characters longer than _lastSearchText, e.g.
    ''' "ab" saved and "abcde" typed gives 5 - 2 = 3.
    ''' </summary>
    Private Sub frm_0_0대리점관리자용_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then

        ElseIf e.KeyCode = Keys.V And e.Control = True Then
            GetSearchHintBox().Focus()
            GetSearchHintBox().HintDetails.HintText = "복사 + 붙여 넣기 클릭"
            _hintShown = True
        Else
            If GetSearchHintBox().Text.Length - _lastSearchText.Length > 2 Then
                GetSearchHintBox().Focus()
                GetSearchHintBox().HintDetails.HintText = "문자열 삽입 불가능"
                _hintShown = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right press shows the hint only if an earlier right button release armed it, so the first
    ''' right click never shows it. Every right press then disarms and saves the box text into
    ''' _lastSearchText.
    ''' </summary>
    Private Sub Tx_검색항목_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If _rightClickArmed Then
                GetSearchHintBox().Focus()
                GetSearchHintBox().HintDetails.HintText = "복사 + 붙여 넣기 클릭"
            End If
            _rightClickArmed = False
            _lastSearchText = GetSearchHintBox().Text
        Else
            _rightClickArmed = False
        End If
    End Sub
    ''' <summary>
    ''' Only a right button release arms the hint; any other button disarms it.
    ''' </summary>
    Private Sub Tx_검색항목_MouseUp(sender As Object, e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            _rightClickArmed = True
        Else
            _rightClickArmed = False
        End If
    End Sub


    ''' <summary>
    ''' Sets B_검색결과 only when the cleaned search text is not blank. Otherwise the caller's value
    ''' stays, e.g. a search of "**" leaves it False.
    ''' </summary>
    Public Sub 단어검색시작하기(s_비교할내용 As String, ByRef B_검색결과 As Boolean)
        Dim 검색내용 As String = _lastSearchText.Trim
        검색내용 = UCase(검색내용).Replace("*", "")
        If 검색내용.Trim = "" Then
            Exit Sub
        End If

        ' A lone ㄱ, ㄷ, ㅂ or ㅈ is expanded to its consonant group and written back to
        ' _lastSearchText and the box. Later rows in the same pass then read the expanded text,
        ' which matches no case here, so it is expanded only once.
        Select Case 검색내용
            Case "ㄱ"
                검색내용 = "ㄱㄲㅋ"
                _lastSearchText = 검색내용
                GetSearchHintBox().Text = 검색내용
            Case "ㄷ"
                검색내용 = "ㄷㄸㅌ"
                _lastSearchText = 검색내용
                GetSearchHintBox().Text = 검색내용
            Case "ㅂ"
                검색내용 = "ㅂㅃㅍ"
                _lastSearchText = 검색내용
                GetSearchHintBox().Text = 검색내용
            Case "ㅈ"
                검색내용 = "ㅈㅉㅊ"
                _lastSearchText = 검색내용
                GetSearchHintBox().Text = 검색내용
        End Select

        ' s_비교할내용 is passed ByVal, so upper-casing and removing asterisks here leaves the caller's
        ' string unchanged.
        s_비교할내용 = UCase(s_비교할내용.Replace("*", ""))
        Dim 시작위치 As Integer = 1
        If PhoneticMatching.PhoneticMatcher.MatchesPhonetically(s_비교할내용, 검색내용, 시작위치) = True Then
            B_검색결과 = True
        Else
            B_검색결과 = False
        End If

    End Sub


    ''' <summary>
    ''' Emptying the saved text makes the rebuild treat every OrderGrid row as a match.
    ''' </summary>
    Private Sub OnClearSearchClick(sender As Object, e As EventArgs)

        GetSearchHintBox().Text = ""
        _lastSearchText = ""
        Call 읽은기사_표시하기_20201103()
    End Sub
    Private Sub OnResultCellClick(sender As Object, e As DataGridViewCellEventArgs)
        ' Acts only on clicks in column 2 while B_대리점서버용 is set. It passes the current row's
        ' Column3 and Column4 values to 기사위치그리기_202506.
        If e.ColumnIndex = 2 And AppGlobals.GlobalState.B_대리점서버용 Then
            If AppGlobals.GlobalState.B_대리점서버용 Then
                Dim s_제조사번호 As String = ""

                s_제조사번호 = DealerGrid3.CurrentRow.Cells("Column3").Value.ToString
                Dim s_S_순번 As String = DealerGrid3.CurrentRow.Cells("Column4").Value.ToString
                AppHost.AppContext.DialogHost.대리점관리자용라인쇄().기사위치그리기_202506(s_제조사번호, s_S_순번)
            End If
        End If
    End Sub

    Private Sub OnResultCellEnter(sender As Object, e As DataGridViewCellEventArgs)
        ' A negative row index means a header cell, which has no value to show as a tooltip.
        If e.RowIndex < 0 Then Return
        ' Any error while copying the cell value into its tooltip is ignored.
        On Error Resume Next
        Dim 현재행 As DataGridViewRow = DealerGrid3.Rows(e.RowIndex)
        DealerGrid3.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = 현재행.Cells(e.ColumnIndex).Value
    End Sub
    ''' <summary>
    ''' Rebuilds DealerGrid3 from OrderGrid on every call, so the result depends on the current
    ''' _lastSearchText.
    ''' </summary>
    Public Sub 읽은기사_표시하기_20201103()
        Dim i, k, nRowCnt As Integer
        Dim i정상, i통신오류, i교환필요, i전원이상, i환풍기이상, i기타이상 As Integer
        i정상 = 0
        i통신오류 = 0
        i교환필요 = 0
        i전원이상 = 0
        i환풍기이상 = 0
        i기타이상 = 0

        Dim 현재시간 As String = ""
        Dim dt_현재시간 As String = ScriptTools.Helpers.FormatCurrentTimestamp()
        nRowCnt = OrderGrid.RowCount

        DealerGrid3.SuspendLayout()
        App.Configuration.RecordLoader.SetGridInternalProperty(DealerGrid3, True)
        ' The grid is first sized for every source row and then cut down to the match count k
        ' after the loop.
        DealerGrid3.RowCount = nRowCnt


        If AppGlobals.GlobalState.B_대리점서버용 Then
            AppHost.AppContext.DialogHost.대리점관리자용라인쇄().DealerGrid3.RowCount = nRowCnt
        End If

        k = 0
        ' i counts from 1, so OrderGrid rows are read at i - 1.
        For i = 1 To nRowCnt
            Dim iDB_통신상태 As Integer = 0
            Dim s_호선명 As String
            Dim sDB_S_순번 As String
            Dim sDB_출발일시 As String
            Dim sDB_장치명 As String
            Dim iDB_제조사번호 As Integer
            Dim s_제조사명칭 As String
            s_호선명 = OrderGrid.Rows(i - 1).Cells("Column1").Value.ToString
            sDB_출발일시 = OrderGrid.Rows(i - 1).Cells(0).Value.ToString
            sDB_S_순번 = OrderGrid.Rows(i - 1).Cells("Column4").Value.ToString
            sDB_장치명 = OrderGrid.Rows(i - 1).Cells("Column2").Value.ToString
            iDB_제조사번호 = OrderGrid.Rows(i - 1).Cells("Column3").Value
            s_제조사명칭 = OrderGrid.Rows(i - 1).Cells(5).Value
            ' The status code and date columns are found by names taken from StringTable.
            iDB_통신상태 = OrderGrid.Rows(i - 1).Cells(StringTable.StringTable.GetResourceString(642794)).Value
            현재시간 = Format(OrderGrid.Rows(i - 1).Cells(StringTable.StringTable.GetResourceString(642812)).Value, "yyyy-MM-dd")

            Dim b_검색결과 As Boolean
            b_검색결과 = False
            ' The phonetic match is tried on the name first. If it fails, the device name is
            ' checked by plain substring with the trimmed text, which is not upper-cased. A blank
            ' search matches every row.
            If (_lastSearchText.Trim <> "") Then
                단어검색시작하기(s_호선명, b_검색결과)
                If b_검색결과 = False Then
                    If sDB_장치명.IndexOf(_lastSearchText.Trim) >= 0 Then
                        b_검색결과 = True
                    End If
                End If
            Else
                b_검색결과 = True
            End If
            If b_검색결과 Then
                k = k + 1
                DealerGrid3.Rows(k - 1).Cells(1).Value = s_호선명
                DealerGrid3.Rows(k - 1).Cells(0).Value = sDB_S_순번
                DealerGrid3.Rows(k - 1).Cells(2).Value = sDB_장치명
                ' Column 3 keeps the OrderGrid row index so a result row can be traced back to its
                ' source. The mirror grid gets the maker name in this column instead.
                DealerGrid3.Rows(k - 1).Cells(3).Value = i - 1
                DealerGrid3.Rows(k - 1).Cells(4).Value = iDB_제조사번호
                DealerGrid3.Rows(k - 1).Cells(5).Value = s_제조사명칭
                If AppGlobals.GlobalState.B_대리점서버용 Then
                    AppHost.AppContext.DialogHost.대리점관리자용라인쇄().DealerGrid3.Rows(k - 1).Cells(1).Value = s_호선명
                    AppHost.AppContext.DialogHost.대리점관리자용라인쇄().DealerGrid3.Rows(k - 1).Cells(0).Value = sDB_S_순번
                    AppHost.AppContext.DialogHost.대리점관리자용라인쇄().DealerGrid3.Rows(k - 1).Cells(2).Value = sDB_장치명
                    AppHost.AppContext.DialogHost.대리점관리자용라인쇄().DealerGrid3.Rows(k - 1).Cells(3).Value = s_제조사명칭
                End If
                Dim iDay As Integer
                ' Number of days from the row's date to now.
                iDay = DateDiff("D", 현재시간, dt_현재시간)
                ' Only these colours are counted: 99 is red and counts as a comm error. Status 1
                ' is green, writes "산화아연형" back to OrderGrid and counts as normal when under 3
                ' days old (2 days is green, 3 is white). Otherwise it is white, writes "일반형" and
                ' is not counted. Codes 2–5 each have their own colour and count. Any other code
                ' gets no colour and no count.
                Select Case iDB_통신상태
                    Case 99
                        '빨간색
                        DealerGrid3.Rows(k - 1).Cells(1).Style.BackColor = Color.FromArgb(&HFF, &HC0, &HC0)
                        i통신오류 += 1
                    Case 1
                        If iDay < 3 Then
                            '녹색
                            DealerGrid3.Rows(k - 1).Cells(1).Style.BackColor = Color.FromArgb(&HC0, &HFF, &HC0)
                            OrderGrid.Rows(i - 1).Cells(StringTable.StringTable.GetResourceString(642876)).Value = "산화아연형"
                            If AppGlobals.GlobalState.B_대리점서버용 Then
                                AppHost.AppContext.DialogHost.대리점관리자용라인쇄().DealerGrid3.Rows(k - 1).Cells(1).Style.BackColor = Color.FromArgb(&HC0, &HFF, &HC0)
                            End If

                            i정상 = i정상 + 1
                        Else
                            '흰색
                            DealerGrid3.Rows(k - 1).Cells(1).Style.BackColor = Color.White
                            OrderGrid.Rows(i - 1).Cells(StringTable.StringTable.GetResourceString(642892)).Value = "일반형"
                            If AppGlobals.GlobalState.B_대리점서버용 Then
                                AppHost.AppContext.DialogHost.대리점관리자용라인쇄().DealerGrid3.Rows(k - 1).Cells(1).Style.BackColor = Color.White
                            End If

                        End If

                    Case 2
                        '노란색
                        i교환필요 += 1
                        DealerGrid3.Rows(k - 1).Cells(1).Style.BackColor = Color.FromArgb(&HFF, &HC1, &H2D)
                    Case 3
                        '파란색
                        i환풍기이상 = i환풍기이상 + 1
                        DealerGrid3.Rows(k - 1).Cells(1).Style.BackColor = Color.Cyan
                    Case 4
                        i전원이상 = i전원이상 + 1
                        DealerGrid3.Rows(k - 1).Cells(1).Style.BackColor = Color.FromArgb(&HFE, &HFF, &H5)
                    Case 5
                        i기타이상 = i기타이상 + 1
                        DealerGrid3.Rows(k - 1).Cells(1).Style.BackColor = Color.Gainsboro
                    Case Else
                        DealerGrid3.Rows(k - 1).Cells(1).Style.BackColor = Color.Empty

                End Select
            End If

        Next
        DealerGrid3.RowCount = k
        ' The mirror grid's row count is set here even when B_대리점서버용 is false.
        AppHost.AppContext.DialogHost.대리점관리자용라인쇄().DealerGrid3.RowCount = k


        ' The six labels show the counts of matched rows only.
        GetHintLabel2().Text = "정상 : " & i정상 & "건"
        GetTotalLabel().Text = "통신오류 : " & i통신오류 & "건"
        라벨_용량초과().Text = "교환필요 : " & i교환필요 & "건"

        GetFooterLabel().Text = "전원이상 : " & i전원이상 & "건"
        GetHeaderLabel3().Text = "환풍기이상 : " & i환풍기이상 & "건"
        GetTitleLabel4().Text = "기타이상 : " & i기타이상 & "건"


        ' The loaded flag is set before the follow-up view refresh runs.
        _listLoaded = True
        선택기사접수현황보기()
        If AppGlobals.GlobalState.B_대리점서버용 Then
            AppHost.AppContext.DialogHost.대리점관리자용라인쇄().DealerGrid3.ClearSelection()
        End If

        DealerGrid3.ResumeLayout()
    End Sub



End Class
End Namespace
