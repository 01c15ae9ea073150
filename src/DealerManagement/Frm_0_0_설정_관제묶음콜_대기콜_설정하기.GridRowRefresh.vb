' Rebuilds the waiting-call grid from the rows of the call list grid, keeping only the rows that
' the selected mode allows. It colours and labels each kept row, then writes summary counts to
' several labels. RefreshGridRows runs only on the UI thread and exits early when the call list is
' empty or IsLocked is set. The _isAdding flag alternates between calls: a call that finds it set
' only clears it, and a call that finds it clear does the full fill. RefreshDriverMap pauses two
' timers around a map redraw, and ResetRefreshFlags clears both guard flags so filling can resume.
Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits Form

#Region "변수정의"

    ''' <summary>
    ''' Blue component (128) of the colour (255, 192, 128) put on cell 3 of a waiting row when its
    ''' 출발지명 compares above the resource value.
    ''' </summary>
    Const _backColorBlue As Integer = &H80

    ''' <summary>
    ''' Read only together with GroupingEnabled in the fill loop's grouping check.
    ''' </summary>
    Dim _groupCount As Integer

#End Region

#Region "함수모음"

    '콜 리스트의 내역을 선택한 조건에 맞춰 대기콜 리스트에 다시 채운다
    Private Sub RefreshGridRows()

        ' Invoke is synchronous, so a caller on another thread waits until the whole refresh has
        ' finished on the UI thread, where grid access has to happen.
        If Me.InvokeRequired Then
            ' UI 스레드에서 다시 호출합니다.
            Me.Invoke(New MethodInvoker(AddressOf RefreshGridRows))
        Else

            ' Both early exits come before the counters are reset, so the labels keep the values
            ' from the last completed fill.
            If get_CallListGrid().RowCount < 1 Then Exit Sub
            If IsLocked Then Exit Sub

            ' The first pass counts over every call row, whatever the mode. _matchedCount counts
            ' rows whose status cell equals the resource value, _columnIndex counts rows where
            ' either of two cells compares above its resource value, and 매칭조건건수 counts rows that
            ' meet both tests.
            _matchedCount = 0
            _columnIndex = 0
            Dim 매칭조건건수 As Integer = 0

            For j As Integer = 0 To get_CallListGrid().RowCount - 1
                If get_CallListGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(491254)).Value.ToString.Trim = StringTable.StringTable.GetResourceString(491266) Then
                    _matchedCount += 1
                End If
                ' The two sides of > are trimmed strings, so this is a string comparison and not a
                ' numeric one. Every cell read here expects a non-null Value because ToString is
                ' called on it.
                If get_CallListGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(491272)).Value.ToString.Trim > StringTable.StringTable.GetResourceString(491280) _
                Or get_CallListGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(491286)).Value.ToString.Trim > StringTable.StringTable.GetResourceString(491294) Then
                    _columnIndex += 1
                    If get_CallListGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(491254)).Value.ToString.Trim = StringTable.StringTable.GetResourceString(491266) Then 매칭조건건수 += 1
                End If
            Next


            Dim 십분전건수_AF As Integer = _matchedCount
            Dim 십분전건수_AD As Integer = _columnIndex
            ' Matched rows that fail the two-cell test. For example, 10 rows with 6 matched, 4
            ' passing the test and 3 of those also matched give _matchedCount = 6, _columnIndex =
            ' 4 and 6 − 3 = 3.
            Dim 십분후건수_AD As Integer = _matchedCount - 매칭조건건수

            Dim 특이콜건수 As Integer = 0
            Dim 선결제건수 As Integer = 0
            Dim 현재배차차수 As Integer = 0

            Dim 저장할파일_현재포맷_날짜 As String = ""

            ' Current timestamp, used below as the end point of the per-row DateDiff.
            Dim 저장할파일_현재날짜 As String = ScriptTools.Helpers.FormatCurrentTimestamp()

            ' With the flag already set, this call only clears it and changes nothing. The next
            ' call then does the fill.
            If _isAdding Then
                _isAdding = False
            Else

                ' Set before the fill and cleared again at the end, so a call that arrives during
                ' the fill is absorbed by the branch above.
                _isAdding = True
                get_WaitingCallGrid().SuspendLayout()

                App.Configuration.RecordLoader.SetGridInternalProperty(get_WaitingCallGrid(), True)

                ' The row count set here is the starting size of the grid before filling. With
                ' either auto-assign box checked, every call row fits. Otherwise the bound is the
                ' count precomputed for the mode.
                If GetAutoAssignCheckBox2().Checked Or get_AutoAssignCheckBox().Checked Then
                    ' The fill can never qualify more rows than the call list holds, so this size
                    ' is an upper bound in both auto-assign cases.
                    get_WaitingCallGrid().RowCount = get_CallListGrid().RowCount
                Else

                    ' Modes 0, 4 and 9 have no case here, so the row count left from the previous
                    ' refresh stays as the starting size.
                    Select Case _agencyIndex
                        ' Each presize uses a count from the first pass. The fill still grows or
                        ' trims the grid, so these only set the starting size.
                        Case 1
                            ' When the selected mode has nothing to show, the grid starts empty
                            ' and is still trimmed and labelled below.
                            get_WaitingCallGrid().RowCount = _columnIndex
                        Case 2
                            get_WaitingCallGrid().RowCount = 십분후건수_AD
                        Case 3
                            get_WaitingCallGrid().RowCount = _matchedCount
                    End Select
                End If

                Dim 선택콜건수 As Integer = 0
                Dim 필터문자열 As String = Me._filterText.Replace(StringTable.StringTable.GetResourceString(491300), "").Trim

                Dim 인덱스 As Integer = 0

                ' The loop runs 1-based, and each read uses intRowIndex − 1. Every call row is
                ' read and counted in 현재배차차수, whether it is shown or not, so that counter ends
                ' equal to the call list row count.
                For intRowIndex = 1 To get_CallListGrid().RowCount

                    Dim 배차번호 As String = ""
                    Dim 전화번호 As String = ""
                    Dim 출발지명 As String = ""
                    Dim 출발상세지명 As String = ""
                    Dim 출발주소 As String = ""
                    Dim 행위치 As Integer = 0
                    Dim 기사번호 As Integer = 0
                    Dim 예약_바로콜 As String = ""
                    Dim 출발시간 As String = ""
                    Dim 담당사번 As String = ""
                    Dim 대기거리 As Integer = 0
                    Dim 인덱스번호 As String = ""
                    Dim 출발일시_날짜 As String = ""
                    Dim 묶음명 As String = ""

                    배차번호 = get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491306)).Value.ToString()
                    전화번호 = get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491314)).Value.ToString()
                    출발지명 = get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491322)).Value.ToString()
                    출발상세지명 = get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491330)).Value.ToString()
                    출발주소 = get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491338)).Value.ToString()
                    묶음명 = get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491350)).Value.ToString()
                    예약_바로콜 = 묶음명
                    대기거리 = CInt(get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491364)).Value)
                    행위치 = intRowIndex - 1
                    기사번호 = CInt(get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491376)).Value)
                    출발시간 = get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491386)).Value.ToString()
                    담당사번 = get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491402)).Value.ToString() ' 담당사번
                    인덱스번호 = get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491414)).Value.ToString()
                    출발일시_날짜 = get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491436)).Value.ToString()
                    저장할파일_현재포맷_날짜 = Format(get_CallListGrid().Rows(intRowIndex - 1).Cells(StringTable.StringTable.GetResourceString(491458)).Value, StringTable.StringTable.GetResourceString(491474))

                    현재배차차수 += 1

                    ' 담당사번 is text matched against numeric cases. Select Case takes the first case
                    ' that matches, so a value of 4 stops at the earlier empty Case 4 and only 5
                    ' and 6 reach the 특이콜건수 increment. Code 9 adds to 선결제건수.
                    Select Case 담당사번
                        Case 9
                            선결제건수 += 1
                        Case 1, 3
                        Case 4
                        Case 5, 6, 4
                            특이콜건수 += 1
                        Case Else
                    End Select

                    ' A row is copied into the waiting grid only when the mode's case below sets
                    ' this flag. A mode value with no case leaves it False, so the grid ends up
                    ' empty.
                    Dim 표시여부 As Boolean = False

                    Select Case _agencyIndex

                        Case 0
                            표시여부 = True

                        ' Mode 1 keeps rows where 전화번호 or 출발지명 compares above its resource value,
                        ' as a string comparison.
                        Case 1
                            If 전화번호 > StringTable.StringTable.GetResourceString(491516) _
                            Or 출발지명 > StringTable.StringTable.GetResourceString(491522) Then
                                표시여부 = True
                            End If

                        ' Mode 2 looks only at rows with 대기거리 = 1. Of those, rows passing the text
                        ' test are counted in 인덱스 and left out, and the others are shown.
                        Case 2
                            If 대기거리 = 1 Then
                                If 전화번호 > StringTable.StringTable.GetResourceString(491528) _
                                Or 출발지명 > StringTable.StringTable.GetResourceString(491534) Then
                                    인덱스 += 1
                                Else
                                    표시여부 = True
                                End If
                            End If

                        ' Mode 3 shows every row whose 대기거리 is 1, with no text test.
                        Case 3
                            If 대기거리 = 1 Then
                                표시여부 = True
                            End If

                        ' Mode 4 needs both 대기거리 = 1 and 출발지명 above its resource value.
                        Case 4
                            If 대기거리 = 1 Then
                                If 출발지명 > StringTable.StringTable.GetResourceString(491540) Then
                                    표시여부 = True
                                End If
                            End If

                        ' Mode 9 selects by code alone: 담당사번 of 5 or 4, with no distance test.
                        Case 9
                            If 담당사번 = 5 Or 담당사번 = 4 Then
                                표시여부 = True
                            End If

                    End Select

                    If GroupingEnabled And _groupCount > 0 Then
                    End If

                    ' 선택콜건수 is the 1-based position of the next waiting row, so shown rows are
                    ' packed at the top in call-list order.
                    If 표시여부 Then
                        선택콜건수 += 1
                        ' If more rows qualify than the pre-sized grid holds, the grid grows so the
                        ' fill continues.
                        If 선택콜건수 > get_WaitingCallGrid().RowCount Then
                            ' Grows the grid by one row at a time. This happens in mode 0 or in
                            ' modes whose presize was smaller than the rows actually shown.
                            get_WaitingCallGrid().RowCount = 선택콜건수

                        End If

                        ' Ticks the first cell of the row when a driver is selected and this
                        ' call's 기사번호 equals that driver's record number.
                        If AnyDriverSelected > 0 Then
                            If SelectedDriverRecNo = 기사번호 Then
                                get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(0).Value = True
                            End If

                        End If

                        ' Twelve values from the call row are copied into named cells of the
                        ' waiting row. The two date columns keep the raw value and the formatted
                        ' value separately.
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491546)).Value = 배차번호
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491554)).Value = 전화번호
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491562)).Value = 출발지명
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491570)).Value = 출발상세지명
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491578)).Value = 출발주소
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491586)).Value = 대기거리
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491598)).Value = 기사번호
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491612)).Value = 예약_바로콜
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491630)).Value = 담당사번
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491646)).Value = 인덱스번호
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491658)).Value = 출발일시_날짜
                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491670)).Value = 저장할파일_현재포맷_날짜

                        ' The row's formatted date is compared with the current timestamp, using
                        ' the interval named by the resource string. Only the code-3 branch below
                        ' reads the result.
                        Dim intdatedifferent As Integer = DateDiff(StringTable.StringTable.GetResourceString(491686), 저장할파일_현재포맷_날짜, 저장할파일_현재날짜)

                        ' Colouring uses a priority order: the 출발지명 test first, then the 전화번호
                        ' test, then the 담당사번 code. Only the first test that applies colours the
                        ' row, so for example a code-9 row whose 출발지명 passes gets no code-9
                        ' colour.
                        If 출발지명 > StringTable.StringTable.GetResourceString(491692) Then
                            get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(3).Style.BackColor = Color.FromArgb(255, 192, _backColorBlue)
                        Else
                            ' Cell 3 is reset to white explicitly because rows kept from the
                            ' presized grid can still carry the colour from an earlier fill.
                            get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(3).Style.BackColor = Color.White

                            If 전화번호 > StringTable.StringTable.GetResourceString(491698) Then
                                get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(2).Style.BackColor = Color.FromArgb(255, 255, 200)

                            Else

                                ' Each code from 9, 3, 4, 1, 5 and 6 gets its own background
                                ' colour and a pair of label cells. Any other code leaves the row
                                ' uncoloured at this step.
                                Select Case 담당사번

                                    Case 9

                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491704)).Style.BackColor = Color.FromArgb(255, 192, 192)
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491712)).Style.BackColor = Color.FromArgb(255, 192, 192)
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491720)).Value = StringTable.StringTable.GetResourceString(491740)
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491746)).Value = StringTable.StringTable.GetResourceString(491754)

                                    Case 3

                                        If 대기거리 = 1 Then
                                            get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491762)).Value = StringTable.StringTable.GetResourceString(491770)
                                            get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(1).Style.BackColor = Color.White

                                        End If

                                        ' A difference under 10 in the DateDiff unit sets cell 6
                                        ' to 1 and writes one label. Otherwise a different label
                                        ' is written and cell 6 is left unchanged.
                                        If intdatedifferent < 10 Then
                                            get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(6).Value = 1
                                            get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491778)).Value = StringTable.StringTable.GetResourceString(491798)
                                        Else
                                            get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491804)).Value = StringTable.StringTable.GetResourceString(491824)

                                        End If

                                    Case 4

                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(1).Style.BackColor = Color.FromArgb(255, 193, 45)
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491830)).Value = StringTable.StringTable.GetResourceString(491850)
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491856)).Value = StringTable.StringTable.GetResourceString(491864)

                                    Case 1

                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491872)).Style.BackColor = Color.Cyan
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491880)).Style.BackColor = Color.Cyan
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491888)).Value = StringTable.StringTable.GetResourceString(491908)
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491914)).Value = StringTable.StringTable.GetResourceString(491922)

                                    Case 5
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(1).Style.BackColor = Color.FromArgb(254, 255, 5)
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491930)).Value = StringTable.StringTable.GetResourceString(491950)
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491956)).Value = StringTable.StringTable.GetResourceString(491964)

                                    Case 6

                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(1).Style.BackColor = Color.Gainsboro
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491972)).Value = StringTable.StringTable.GetResourceString(491992)
                                        get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(491998)).Value = StringTable.StringTable.GetResourceString(492006)

                                    Case Else

                                End Select
                            End If
                        End If

                        '선택된 묶음콜과 다른 행은 색으로 구분
                        If Not SelectedGroupName = 묶음명 Then
                            ' Rows outside the selected group get a light green background. The
                            ' else branch resets the cell to white so reused rows lose the
                            ' shading.
                            get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(492014)).Style.BackColor = Color.FromArgb(230, 255, 230)
                        Else
                            get_WaitingCallGrid().Rows(선택콜건수 - 1).Cells(StringTable.StringTable.GetResourceString(492022)).Style.BackColor = Color.White
                        End If

                    End If

                Next

                ' Sets the grid to exactly the number of rows shown, dropping extra presized rows.
                ' When nothing qualified, this is 0.
                get_WaitingCallGrid().RowCount = 선택콜건수
                get_WaitingCallGrid().ClearSelection()
                get_WaitingCallGrid().ResumeLayout()

                ' These counters are Integers assigned to Text and converted implicitly. They
                ' reflect the whole call list from the first pass, not only the rows shown.
                GetDispatchRoundLabel().Text = 현재배차차수
                GetRangeLabel().Text = 십분전건수_AF
                GetNoticeLabel().Text = 십분전건수_AD
                GetCountLabel().Text = 십분후건수_AD
                GetSpecialCallCountLabel().Text = 특이콜건수

                ' Clearing the flag here means the next call does a full fill again instead of
                ' being absorbed.
                _isAdding = False

            End If
        End If

    End Sub

    ' 타이머를 멈추고 기사 위치 지도를 갱신한 뒤 다시 시작
    Private Sub RefreshDriverMap(ByVal e As Object, ByVal g As System.EventArgs)

        ' Both timers stay stopped while the map call runs and are started again after it returns.
        ' If the call throws, they are not restarted.
        GetRefreshTimer().Stop()
        GetPollTimer2().Stop()

        기사_전체기사_위치_지도표시하기_20250625("")

        GetRefreshTimer().Start()
        GetPollTimer2().Start()
    End Sub

    '리프레시 상태 플래그 초기화
    Private Sub ResetRefreshFlags(ByVal e As Object, ByVal g As System.EventArgs)


        ' Clears both guards checked by RefreshGridRows, so its next call passes the IsLocked exit
        ' and does a full fill instead of being absorbed by the _isAdding branch.
        _isAdding = False
        IsLocked = False

    End Sub

#End Region

End Class
End Namespace
