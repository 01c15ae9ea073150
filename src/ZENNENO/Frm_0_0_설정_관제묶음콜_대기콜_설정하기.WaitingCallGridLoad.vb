' Turns a background call load into two grids. When the data worker completes, the loaded call
' table is bound to HistoryGrid. 관제_대기콜_읽어그리드에_넣기_20250626 then copies those rows into
' GroupCallGrid, adding elapsed-time text, check marks for already selected call numbers and a
' label column. The copy is skipped when both grids hold the same keys and states and no newer
' call time, unless IsWebReady or a search word forces a redraw. The first completed load also
' starts the dispatch worker, the refresh and poll timers and the driver map, and sets
' _isAutoRefresh so this happens once; OnRefreshTick likewise starts the dispatch worker only on
' its first tick, guarded by _isDataLoaded.
Imports System.ComponentModel

Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Number of entries in CheckedCallIds to compare against, read from index 1 up to this value,
    ''' so zero means no row is pre-checked; nothing in this file sets it.
    ''' </summary>
    Dim I_콜선택한갯수 As Integer

    Private Sub OnDataWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)


        Try

            ' e.Result is compared with True, so any other result shows the connection error
            ' instead of binding new data.
            If e.Result = True Then
                HistoryGrid.VirtualMode = True

                Call App.Configuration.RecordLoader.SetGridInternalProperty(HistoryGrid, True)


                _callBindingSource.DataSource = _callTable
                ' Clearing the filter makes every row of _callTable visible in HistoryGrid, which
                ' the wait-call copy below reads row by row.
                _callBindingSource.Filter = ""
                HistoryGrid.DataSource = _callBindingSource

            Else
                MsgBox("접속 에러 입니다. 잠시 후 다시 시도해 주세요", vbCritical)

            End If



        Catch ex As Exception
            MsgBox("접속 에러 입니다. 잠시 후 다시 시도해 주세요", vbCritical)
            ' Exit Sub still runs the Finally block, so _isBusy is cleared, but after an exception
            ' the grid copy and timer start-up below are skipped.
            Exit Sub
        Finally
            _isBusy = False
        End Try

        ' This runs on every completion that did not throw, success or not, so the wait-call grid
        ' always reflects what HistoryGrid now holds.
        Call 관제_대기콜_읽어그리드에_넣기_20250626("", "")

        ' _isAutoRefresh is False only until this block first runs, so the timers, dispatch worker
        ' and map are started once, after the first load that does not throw.
        If _isAutoRefresh = False Then

            ' Stopping and then starting both timers restarts their intervals from the point where
            ' the worker and map have been launched.
            GetRefreshTimer().Stop()
            GetPollTimer2().Stop()

            ' The IsBusy check avoids the exception RunWorkerAsync raises when the worker is
            ' already running, for example after OnRefreshTick started it.
            If GetDispatchWorker().IsBusy <> True Then
                GetDispatchWorker().RunWorkerAsync()


            End If

            Call 기사_전체기사_위치_지도표시하기_20250625("")

            GetRefreshTimer().Start()
            GetPollTimer2().Start()

            _isAutoRefresh = True
            GetPanelWaitCall().Visible = False

        End If

    End Sub


    ''' <summary>
    ''' Copies HistoryGrid rows into GroupCallGrid. An empty S_검색단어 copies every row; otherwise only
    ''' rows marked by 단어검색시작하기 for the column named in S_검색항목 are copied.
    ''' </summary>
    Public Sub 관제_대기콜_읽어그리드에_넣기_20250626(S_검색단어 As String, S_검색항목 As String)


        ' With On Error Resume Next a failing statement, such as ToString on a missing cell value,
        ' is skipped and execution continues, so a bad row is written with whatever values were
        ' already set instead of ending the refresh.
        On Error Resume Next


        ' IsWebReady True bypasses both early exits here and the no-change exit further down,
        ' forcing a full redraw.
        If IsWebReady = True Then

        ElseIf HistoryGrid.RowCount < 1 Then

            ' An empty source grid empties the wait-call grid, and the comparison below never runs
            ' in this case.
            GroupCallGrid.Rows.Clear()

            Application.DoEvents()

            Exit Sub

        ElseIf _deferRefresh = True Then


            ' While _deferRefresh is set nothing is redrawn; only _mapZoomLevel is reset to 1.
            _mapZoomLevel = 1
            Exit Sub

        End If

        _isAllDriversSelected = True

        GetStatusTimer().Start()


        Dim B_구정보와_다른가 As Boolean


        ' The change check runs only when the row counts match; differing counts fall straight
        ' through to a full redraw.
        If GroupCallGrid.RowCount = HistoryGrid.RowCount Then


            '-----------------------------------
            B_구정보와_다른가 = False

            With Me.HistoryGrid

                Dim dgvOld As DataGridView = GroupCallGrid

                '------------------------------------------
                '--그리드 건수, 콜상태 확인하기

                Dim oldCurrentStates As New Dictionary(Of String, String)()
                ' Keys come from HistoryGrid column 0 with column 2 as the value, and from
                ' GroupCallGrid column 1 with column 5 as the value; DBNull keys are skipped, and
                ' for a repeated key the first row's value is kept.
                Dim newCurrentStates As New Dictionary(Of String, String)()


                '------------------------------------------------------
                '이전 CurrentStates 딕셔너리를 만듭니다.

                For i As Integer = 0 To .RowCount - 1

                    Dim tmp_key As Object = .Rows(i).Cells(0).Value

                    Dim tmp_value As Object = .Rows(i).Cells(2).Value


                    If Not IsDBNull(tmp_key) Then
                        Dim key As String = tmp_key.ToString()

                        If Not oldCurrentStates.ContainsKey(key) Then
                            oldCurrentStates.Add(key, IIf(tmp_value IsNot Nothing, tmp_value.ToString(), ""))
                        End If
                    End If

                Next

                '----------------------------------------------------

                For i As Integer = 0 To dgvOld.RowCount - 1

                    Dim tmp_key As Object = dgvOld.Rows(i).Cells(1).Value

                    Dim tmp_value As Object = dgvOld.Rows(i).Cells(5).Value


                    If Not IsDBNull(tmp_key) Then

                        Dim T_key As String = tmp_key.ToString

                        If Not newCurrentStates.ContainsKey(T_key) Then
                            newCurrentStates.Add(T_key, IIf(tmp_value IsNot Nothing, tmp_value.ToString(), ""))
                        End If


                    End If

                Next

                '----------------------------------------------------
                'oldCurrentStates 딕셔너리를 확인하면서, 
                '1) newCurrentStates에 없는 키가 있거나
                '2) 같은 키가 있는데 값이 다르면 True 설정

                For Each tmp_key As String In oldCurrentStates.Keys

                    ' A HistoryGrid key missing on the GroupCallGrid side, or one whose value
                    ' differs, marks a change. For example, key K with value x on one side and y
                    ' on the other sets the flag.
                    If Not newCurrentStates.ContainsKey(tmp_key) Then
                        B_구정보와_다른가 = True
                        Exit For
                    ElseIf oldCurrentStates(tmp_key) <> newCurrentStates(tmp_key) Then
                        B_구정보와_다른가 = True
                        Exit For
                    End If

                Next


                If Not B_구정보와_다른가 Then
                    '----------------------------------------------
                    '마지막으로 건수
                    '----------------------------------------------------
                    For Each oldKey As String In newCurrentStates.Keys
                        ' This reverse pass catches keys present only in GroupCallGrid, so
                        ' together the two passes require identical key sets.
                        If Not oldCurrentStates.ContainsKey(oldKey) Then
                            B_구정보와_다른가 = True
                            Exit For
                        End If
                    Next

                End If
                '---------------------------------------------------


                Dim D_구콜발생시간 As DateTime = DateTime.MinValue
                Dim S_구콜발생시간 As String = ""


                '-----------------------------------------------

                For Each dataRow As DataGridViewRow In dgvOld.Rows

                    If dataRow.IsNewRow Then Continue For

                    ' Finds the latest parsable call time in GroupCallGrid column 14. Unparsable
                    ' text is ignored, and DateTime.MinValue remains if none of the values parse.
                    Dim S_콜발생시간 As String = dataRow.Cells(14).Value.ToString

                    Dim D_콜발생시간 As Date


                    If (DateTime.TryParse(S_콜발생시간, D_콜발생시간)) Then
                        If D_콜발생시간 > D_구콜발생시간 Then
                            D_구콜발생시간 = D_콜발생시간
                        End If
                    End If

                Next

                '--여기에서는 그리드 행의 숫자부터 같아야 된다.

                For Each dataRow As DataGridViewRow In .Rows

                    If dataRow.IsNewRow Then Continue For

                    ' Any HistoryGrid row whose column 12 time is later than that maximum marks a
                    ' change. For example, a newest shown call at 10:05 and a source row at 10:06
                    ' force a redraw.
                    Dim S_콜발생시간 As String = dataRow.Cells(12).Value.ToString

                    Dim D_콜발생시간 As Date


                    If (DateTime.TryParse(S_콜발생시간, D_콜발생시간)) Then
                        If D_콜발생시간 > D_구콜발생시간 Then
                            S_구콜발생시간 = S_콜발생시간

                            B_구정보와_다른가 = True
                            Exit For
                        End If
                    End If

                Next

                '------------------------------------------------------------------------

                If S_검색단어.Length > 0 Then
                    ' A non-empty search word always forces a redraw, so the filtered result is
                    ' rebuilt.
                    B_구정보와_다른가 = True
                End If


                If B_구정보와_다른가 = True Then

                    '새로우면 다 다시 그려야 된다.

                Else
                    If IsWebReady = True Then
                        '지웠다가 다시 그려라

                    Else
                        ' With no change and no forced redraw, GroupCallGrid is left as it is,
                        ' although _isAllDriversSelected and the status timer were already set
                        ' above.
                        Exit Sub
                    End If

                End If

            End With

        Else


        End If

        ' Cleared here, so a forced redraw applies to this call only unless IsWebReady is set
        ' again.
        IsWebReady = False

        GroupCallGrid.SuspendLayout()

        ' D_현재 is used only for the over-300-minute test. D_임시 is the current time truncated to
        ' whole seconds and drives the displayed minutes.
        Dim D_현재 As Date = ScriptTools.Helpers.FormatCurrentTimestamp()
        Dim I_선택수 As Long = 0

        Dim D_임시 As Date = Format(Now, "yyyy-MM-dd HH:mm:ss")
        Dim L_순번 As Integer = 0


        ' The grid is sized to the full source count first and trimmed to L_순번 after the loop,
        ' because filtered rows are skipped and L_순번 advances only for rows that are written.
        GroupCallGrid.RowCount = HistoryGrid.RowCount

        For i As Integer = 0 To HistoryGrid.RowCount - 1

            Dim 출발위치내용 As String = HistoryGrid.Item(0, i).Value.ToString
            Dim 도착위치내용 As String = HistoryGrid.Item(1, i).Value.ToString

            Dim b_읽기 As Boolean = False

            If S_검색단어.Trim <> "" Then

                Select Case S_검색항목
                    Case "S_출발지_주소"

                        단어검색시작하기(출발위치내용, b_읽기, S_검색항목)

                    Case "S_도착지_주소"

                        단어검색시작하기(도착위치내용, b_읽기, S_검색항목)

                    ' Any other search column leaves b_읽기 False, so with a search word set no row
                    ' is copied.
                    Case Else

                End Select

            Else
                b_읽기 = True

            End If


            If b_읽기 = True Then

                On Error Resume Next


                Dim S_업체명 As String = HistoryGrid.Rows(i).Cells(3).Value.ToString
                Dim D_콜발생시간 As Date = HistoryGrid.Rows(i).Cells(14).Value


                ' Val turns a missing or non-numeric 지정시간 into 0, which makes the scheduled time
                ' equal to the call time.
                Dim D_배차요청시간 As Integer = Val(HistoryGrid.Rows(i).Cells("S_지정시간").Value)

                Dim l_경과시간 As Integer


                ' Over 300 elapsed minutes shows only 경과시간초과. Otherwise the text is elapsed
                ' minutes, then the requested minutes in brackets, then the scheduled time. For
                ' example, a call at 10:00 with 지정시간 15, seen at 10:07, shows 07분 - [15분] followed
                ' by 10:15 in the resource format.
                l_경과시간 = DateDiff(DateInterval.Minute, D_콜발생시간, D_현재)

                GroupCallGrid.Rows(L_순번).Cells(0).Value = False


                If l_경과시간 > 300 Then
                    GroupCallGrid.Item(2, L_순번).Value = "경과시간초과"

                Else
                    Dim I_배차요청예정분 As Integer = 0
                    Dim I_콜발생시간차hm As Integer

                    Dim D_배차요청예정시간 As Date

                    ' Recomputed against D_임시; in this branch it is this value, not the one from
                    ' D_현재, that column 16 receives.
                    l_경과시간 = DateDiff("n", D_콜발생시간, D_임시)

                    I_배차요청예정분 = 0

                    I_배차요청예정분 = D_배차요청시간

                    D_배차요청예정시간 = DateAdd(DateInterval.Minute, I_배차요청예정분, D_콜발생시간)

                    I_콜발생시간차hm = DateDiff("n", D_콜발생시간, D_임시)

                    GroupCallGrid.Item(2, L_순번).Value = Format(l_경과시간, "00") & "분 - [" & Format(I_배차요청예정분, "00") & "분]" & Format(D_배차요청예정시간, StringTable.StringTable.GetResourceString(487172)) & StringTable.StringTable.GetResourceString(487186)


                End If


                Dim 콜발생시간 As Date = HistoryGrid.Rows(i).Cells("S_콜발생시간").Value

                Dim L_콜번호 As Long

                L_콜번호 = Fix(HistoryGrid.Rows(i).Cells("L_콜번호").Value.ToString)

                ' CheckedCallIds is scanned from index 1 to I_콜선택한갯수. Every check cell was first
                ' reset to False, so a match re-checks the row and earlier selections carry over
                ' into the redraw.
                If I_콜선택한갯수 > 0 Then
                    For I_선택번호 As Integer = 1 To I_콜선택한갯수
                        If L_콜번호 = CheckedCallIds(I_선택번호) Then

                            GroupCallGrid.Item(0, L_순번).Value = True

                        End If
                    Next
                Else

                End If

                GroupCallGrid.Item(3, L_순번).Value = S_업체명


                GroupCallGrid.Item(4, L_순번).Value = HistoryGrid.Rows(i).Cells("S_출발지_주소").Value.ToString
                GroupCallGrid.Item(5, L_순번).Value = HistoryGrid.Rows(i).Cells("S_도착지_주소").Value.ToString

                ' Columns 6 and 7 receive the same start and destination addresses as columns 4
                ' and 5.
                GroupCallGrid.Item(6, L_순번).Value = HistoryGrid.Rows(i).Cells("S_출발지_주소").Value.ToString

                GroupCallGrid.Item(7, L_순번).Value = HistoryGrid.Rows(i).Cells("S_도착지_주소").Value.ToString

                GroupCallGrid.Item(8, L_순번).Value = HistoryGrid.Rows(i).Cells("S_출발지_건물명").Value.ToString
                GroupCallGrid.Item(9, L_순번).Value = HistoryGrid.Rows(i).Cells("S_도착지_건물명").Value.ToString

                GroupCallGrid.Item(10, L_순번).Value = HistoryGrid.Rows(i).Cells("S_출발지_건물동").Value.ToString
                GroupCallGrid.Item(11, L_순번).Value = HistoryGrid.Rows(i).Cells("S_도착지_건물동").Value.ToString

                GroupCallGrid.Item(12, L_순번).Value = HistoryGrid.Rows(i).Cells("S_출발지_상세내용").Value.ToString

                GroupCallGrid.Item(16, L_순번).Value = l_경과시간

                GroupCallGrid.Item(17, L_순번).Value = L_콜번호

                GroupCallGrid.Item(13, L_순번).Value = HistoryGrid.Rows(i).Cells("S_추가운행내용").Value.ToString

                GroupCallGrid.Item(15, L_순번).Value = HistoryGrid.Rows(i).Cells("S_대기사유").Value.ToString

                GroupCallGrid.Item(19, L_순번).Value = Fix(HistoryGrid.Rows(i).Cells("L_픽스콜번호").Value.ToString)

                GroupCallGrid.Rows(L_순번).Cells(StringTable.StringTable.GetResourceString(487580)).Value = Fix(HistoryGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(487594)).Value.ToString)

                GroupCallGrid.Item(18, L_순번).Value = HistoryGrid.Rows(i).Cells("S_비고정보").Value.ToString

                GroupCallGrid.Item(20, L_순번).Value = HistoryGrid.Rows(i).Cells("S_요금명").Value.ToString

                GroupCallGrid.Item(22, L_순번).Value = 콜발생시간

                ' The label checks run in order: 픽스콜번호 100000, then a 기사아이디 of 홀드, then 100002,
                ' then 100001. These four cases are shaded light green; any other row shows its
                ' call time as HH:mm on white.
                If HistoryGrid.Rows(i).Cells("L_픽스콜번호").Value = 100000 Then

                    GroupCallGrid.Item(26, L_순번).Value = "순번콜"

                    GroupCallGrid.Item(26, L_순번).Style.BackColor = Color.FromArgb(192, 255, 192)


                ElseIf HistoryGrid.Rows(i).Cells("S_기사아이디").Value.ToString.Trim = "홀드" Then

                    GroupCallGrid.Item(26, L_순번).Value = "LTE기사"

                    GroupCallGrid.Item(26, L_순번).Style.BackColor = Color.FromArgb(192, 255, 192)


                ElseIf HistoryGrid.Rows(i).Cells("L_픽스콜번호").Value = 100002 Then
                    GroupCallGrid.Item(26, L_순번).Value = "픽스(" & HistoryGrid.Rows(i).Cells("L_픽스콜번호").Value.ToString & "번)"
                    GroupCallGrid.Item(26, L_순번).Style.BackColor = Color.FromArgb(192, 255, 192)
                ElseIf HistoryGrid.Rows(i).Cells("L_픽스콜번호").Value = 100001 Then

                    GroupCallGrid.Item(26, L_순번).Value = "SOS(" & HistoryGrid.Rows(i).Cells("L_픽스콜번호").Value.ToString & "번)"
                    GroupCallGrid.Item(26, L_순번).Style.BackColor = Color.FromArgb(192, 255, 192)
                Else

                    GroupCallGrid.Item(26, L_순번).Value = Format(D_콜발생시간, "HH:mm")
                    GroupCallGrid.Item(26, L_순번).Style.BackColor = Color.White

                End If

                '================================================================================================================================================


                L_순번 = L_순번 + 1

            End If

        Next

        ' Drops rows that were pre-sized but not filled. For example, 20 source rows with 3
        ' matching the search leave 3 rows.
        GroupCallGrid.RowCount = L_순번

        '----------------------------------------------------------------------------------------

        Call 대기콜_채크선택갯수_파악하기()

        ' Format "G" shows the call time column as short date plus long time in the current
        ' culture.
        GroupCallGrid.Columns("S_콜발생시간").DefaultCellStyle.Format = "G"

        ' Clearing the selection after the rebuild leaves no row highlighted. ResumeLayout then
        ' applies the layout held back since SuspendLayout.
        GroupCallGrid.ClearSelection()
        GroupCallGrid.ResumeLayout()


        '----------------------------------------------------------------------------------------
        '지도에 기사마커찍기 20250412
        Call 기사_전체기사_위치_지도표시하기_20250625("")

    End Sub

    ''' <summary>
    ''' Guarded by Enabled, so repeated calls leave an already running poll timer alone.
    ''' </summary>
    Public Sub Start_Timer()

        If GetPollTimer().Enabled = False Then
            GetPollTimer().Start()
        End If
    End Sub

    ''' <summary>
    ''' _isDataLoaded makes this handler one-shot: the first tick sets it and launches the dispatch
    ''' worker if it is idle, and later ticks return at once because nothing here resets the flag.
    ''' </summary>
    Private Sub OnRefreshTick(sender As Object, e As EventArgs)

        If _isDataLoaded = True Then
            Exit Sub
        Else
            _isDataLoaded = True


            If GetDispatchWorker().IsBusy <> True Then
                GetDispatchWorker().RunWorkerAsync()

            End If


        End If

    End Sub


End Class
End Namespace
