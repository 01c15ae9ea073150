' Filters and totals virtual-account deposit and withdrawal rows on the form's grids. 입출내역_표시하기
' copies matching rows from 전체내역 into TotalGrid and sums them into three labels.
' 가상계좌_상점_기사_별입출내역201810 builds a date-bounded query in the shared AppGlobals.GlobalState.sql文 and
' loads either DepositGrid or DetailGrid. For DepositGrid it then hands off to 상점내역_선별하기_20241114,
' which filters DepositGrid into GetHistoryGrid2 by the name text box and the two check boxes and
' appends a yellow 합계 row. The check boxes, the reset button and a one-shot timer rerun that
' filter, and a mouse-down on a GetHistoryGrid2 row passes its name to 상점상세_입출내역보기_20241114.
Imports System.Data.SqlClient
Namespace ZENNENO
Partial Public Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Set to True each time the refresh timer fires and is stopped.
    ''' </summary>
    Private 종료조건 As Boolean

    ''' <summary>
    ''' Rebuilds TotalGrid from 전체내역 and sums the result. s_입출내역조건 and S_입출 are comma lists read in
    ''' pairs by position: a row passes when its cell 0 equals the k-th entry of the first list and
    ''' its cell 1 equals the k-th entry of the second. With "A,B" and "입금,출금", a row with cells
    ''' "B","출금" passes, but "B","입금" does not. An empty s_입출내역조건 passes every row.
    ''' </summary>
    Public Sub 입출내역_표시하기(s_입출내역조건 As String, S_입출 As String)

        If 전체내역.RowCount > 0 Then

            TotalGrid.RowCount = 전체내역.RowCount
            Dim 조건 As String = Trim(s_입출내역조건)
            Dim 조건_배열 = 조건.Split(",")
            Dim 입출_조건 As String = Trim(S_입출)
            Dim 입출_배열 = 입출_조건.Split(",")
            Dim 조건_배열_갯수 As Integer = 조건_배열.Length
            Dim 입출내역_i As Integer = 0
            Dim 전체내역_i As Integer
            For 전체내역_i = 0 To 전체내역.RowCount - 1
                Dim 자료_있나_체크 As Boolean = False

                If s_입출내역조건 = "" Then
                    자료_있나_체크 = True
                Else

                    Dim 조건i As Integer
                    For 조건i = 0 To 조건_배열_갯수 - 1

                        If Convert.ToString(전체내역.Rows(전체내역_i).Cells(0).Value).Trim = 조건_배열(조건i).Trim Then
                            If 전체내역.Rows(전체내역_i).Cells(1).Value.ToString.Trim = 입출_배열(조건i).Trim Then
                                자료_있나_체크 = True
                                Exit For
                            End If
                        End If

                    Next
                End If



                If 자료_있나_체크 Then
                    ' The row count is grown just enough to hold the next match, and after the
                    ' loop it is trimmed to the number of matches.
                    TotalGrid.RowCount = 입출내역_i + 1

                    Dim 필드_i As Integer
                    For 필드_i = 0 To 4


                        ' Missing cells become 0 in the source row itself, so the copy and the
                        ' later sums see a number instead of Nothing.
                        If 전체내역.Rows(전체내역_i).Cells(필드_i).Value Is Nothing Then
                            전체내역.Rows(전체내역_i).Cells(필드_i).Value = 0
                        End If


                        Dim stemp As String = 전체내역.Rows(전체내역_i).Cells(필드_i).Value.ToString.Trim
                        ' The four 계산 codes are shown as their prepaid/postpaid and direct/agency
                        ' labels, and any other value is copied as it is.
                        If stemp = "계산1" Then
                            TotalGrid.Rows(입출내역_i).Cells(필드_i).Value = "선불직영"
                        ElseIf stemp = "계산2" Then
                            TotalGrid.Rows(입출내역_i).Cells(필드_i).Value = "선불대리"
                        ElseIf stemp = "계산3" Then
                            TotalGrid.Rows(입출내역_i).Cells(필드_i).Value = "후불직영"
                        ElseIf stemp = "계산4" Then
                            TotalGrid.Rows(입출내역_i).Cells(필드_i).Value = "후불대리"
                        Else
                            TotalGrid.Rows(입출내역_i).Cells(필드_i).Value = 전체내역.Rows(전체내역_i).Cells(필드_i).Value
                        End If
                    Next
                    입출내역_i = 입출내역_i + 1

                End If

            Next
            TotalGrid.RowCount = 입출내역_i
        Else
            TotalGrid.RowCount = 0
        End If


        TotalGrid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        TotalGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        TotalGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        TotalGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        TotalGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        TotalGrid.Columns(2).DefaultCellStyle.Format = "n0"
        TotalGrid.Columns(3).DefaultCellStyle.Format = "n0"
        TotalGrid.Columns(4).DefaultCellStyle.Format = "n0"

        TotalGrid.Columns(0).Width = 100
        TotalGrid.Columns(1).Width = 60
        TotalGrid.Columns(2).Width = 70
        TotalGrid.Columns(3).Width = 70
        TotalGrid.Columns(4).Width = 70

        Dim 입금금액 As Long = 0
        Dim 출금금액 As Long = 0
        ' Rows whose 입출금_종류 is 입금 add their 고객_인식자 value to deposits, and every other row adds it
        ' to withdrawals. The third label therefore shows deposits minus withdrawals.
        If TotalGrid.RowCount > 0 Then
            Dim 입출_i As Integer
            For 입출_i = 0 To TotalGrid.RowCount - 1
                If TotalGrid.Rows(입출_i).Cells("입출금_종류").Value.ToString.Trim = "입금" Then
                    입금금액 = 입금금액 + TotalGrid.Rows(입출_i).Cells("고객_인식자").Value
                Else
                    출금금액 = 출금금액 + TotalGrid.Rows(입출_i).Cells("고객_인식자").Value
                End If
            Next
        End If

        GetDateLabel.Text = Format(입금금액, "#,##0")
        TotalLabel.Text = Format(출금금액, "#,##0")
        DateLabel.Text = Format(입금금액 - 출금금액, "#,##0")


        ' Lets the form repaint the grid and labels before control returns.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Loads one view for the dates in StartDateMaskBox and EndDateMaskBox. With S_종류 "상점내역" it
    ''' fills DepositGrid and runs the name/check-box filter. With "상점상세별" it fills DetailGrid and
    ''' writes its totals. Any other value stops after the date check.
    ''' </summary>
    Sub 가상계좌_상점_기사_별입출내역201810(ByVal S_종류 As String)

        ' With On Error Resume Next, a failing statement, such as a date text that cannot be
        ' converted, is passed over and the next one runs.
        On Error Resume Next

        Dim 일자_시작 As DateTime = StartDateMaskBox.Text
        Dim 일자_마침 As DateTime = EndDateMaskBox.Text
        Dim 일자_총일수 As Integer = CInt(DateDiff(DateInterval.Day, 일자_시작, 일자_마침))

        ' Ranges longer than 31 days are cut back. With a start on the 1st and an end 40 days
        ' later, the difference of 40 exceeds 31, so the end becomes the 2nd and is written back
        ' to the mask box.
        If 일자_총일수 > 31 Then
            MsgBox("1개월 이하로 선택하세요.", MsgBoxStyle.Critical)
            일자_마침 = DateAdd("d", 1, 일자_시작)
            EndDateMaskBox.Text = CStr(일자_마침)
        Else

        End If

        '기간 조절
        Dim s_searchStart, s_searchEnd As String
        ' Both bounds are preset from the start date before they go, together with both date
        ' strings, to BuildSuffixedPair. The query then uses whatever values they hold afterward.
        s_searchStart = 일자_시작
        s_searchEnd = 일자_시작
        App.Configuration.RecordLoader.BuildSuffixedPair(CStr(일자_시작), CStr(일자_마침), s_searchStart, s_searchEnd)

        Select Case S_종류
            Case "상점내역"
                ' The query is assembled in the shared AppGlobals.GlobalState.sql文 from
                ' string-table fragments, with the database name and the two search bounds spliced
                ' in between them.
                AppGlobals.GlobalState.sql文 = StringTable.StringTable.GetResourceString(987166)
                AppGlobals.GlobalState.sql文 &= StringTable.StringTable.GetResourceString(987364)
                AppGlobals.GlobalState.sql文 &= StringTable.StringTable.GetResourceString(987488)
                AppGlobals.GlobalState.sql文 = AppGlobals.GlobalState.sql文 & StringTable.StringTable.GetResourceString(987566) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(987606)
                AppGlobals.GlobalState.sql文 = AppGlobals.GlobalState.sql文 & StringTable.StringTable.GetResourceString(987632) & s_searchStart & StringTable.StringTable.GetResourceString(987662) & s_searchEnd & StringTable.StringTable.GetResourceString(987700)
                AppGlobals.GlobalState.sql文 &= StringTable.StringTable.GetResourceString(987712)

                ' The grid is bound only when the load reports success. The filter below runs
                ' either way and works from whatever DepositGrid already holds.
                If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.sql文, _dailyStatisticsAdapter, _dailyStatisticsTable) Then
                    DepositGrid.DataSource = _dailyStatisticsTable
                End If
                상점내역_선별하기_20241114()

            Case "상점상세별"

                AppGlobals.GlobalState.sql文 = StringTable.StringTable.GetResourceString(987784)
                AppGlobals.GlobalState.sql文 &= StringTable.StringTable.GetResourceString(987984)
                AppGlobals.GlobalState.sql文 &= StringTable.StringTable.GetResourceString(988108)
                AppGlobals.GlobalState.sql文 = AppGlobals.GlobalState.sql文 & StringTable.StringTable.GetResourceString(988186) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(988226)
                AppGlobals.GlobalState.sql文 = AppGlobals.GlobalState.sql文 & StringTable.StringTable.GetResourceString(988252) & s_searchStart & StringTable.StringTable.GetResourceString(988282) & s_searchEnd & StringTable.StringTable.GetResourceString(988320)
                AppGlobals.GlobalState.sql文 &= StringTable.StringTable.GetResourceString(988332)

                If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.sql文, _dailyAdapter, _dailyTable2) Then
                    DetailGrid.DataSource = _dailyTable2
                End If

                ' Column settings index 0 to 3 directly, so the query must return at least four
                ' columns.
                DetailGrid.Columns(0).Width = 150
                DetailGrid.Columns(1).Width = 80
                DetailGrid.Columns(2).Width = 80
                DetailGrid.Columns(3).Width = 80

                DetailGrid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                DetailGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DetailGrid.Columns(1).DefaultCellStyle.Format = "#,##0"
                DetailGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DetailGrid.Columns(2).DefaultCellStyle.Format = "#,##0"
                DetailGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DetailGrid.Columns(3).DefaultCellStyle.Format = "#,##0"

                DetailGrid.ClearSelection()

                Application.DoEvents()

                Dim 입금_계 As Long = 0
                Dim 출금_계 As Long = 0
                If DetailGrid.RowCount > 0 Then
                    Dim i As Integer
                    ' The last row is kept out of the sum and then overwritten as the 합계 row. With
                    ' five rows, rows 0 to 3 are added and row 4 receives the totals.
                    For i = 0 To DetailGrid.RowCount - 2
                        입금_계 = 입금_계 + DetailGrid.Rows(i).Cells("입금액").Value
                        출금_계 = 출금_계 + DetailGrid.Rows(i).Cells("출금액").Value
                    Next


                    DetailGrid.Rows(DetailGrid.RowCount - 1).Cells("입출내역").Value = "합계"
                    DetailGrid.Rows(DetailGrid.RowCount - 1).Cells("입금액").Value = 입금_계
                    DetailGrid.Rows(DetailGrid.RowCount - 1).Cells("출금액").Value = 출금_계

                    Dim j As Integer
                    For j = 0 To DetailGrid.ColumnCount - 1
                        DetailGrid.Rows(DetailGrid.RowCount - 1).Cells(j).Style.BackColor = Color.Yellow
                    Next
                End If

                ' Both labels stay 0 when DetailGrid has no rows.
                GetTotalLabel.Text = Format(입금_계, "#,##0")
                GetStatusLabel2.Text = Format(출금_계, "#,##0")
        End Select
    End Sub

    ''' <summary>
    ''' Copies the DepositGrid rows that pass the current filter into GetHistoryGrid2 and appends a
    ''' total row. With no search text and both check boxes off, every row passes. Otherwise a row
    ''' needs cell 0 to contain the search text, and any row qualifies when the text is empty. If
    ''' exactly one check box is on, the row also needs a nonzero cell 1 for GetSummaryCheckBox or a
    ''' nonzero cell 2 for GetDetailCheckBox. With both on, the name test alone decides.
    ''' </summary>
    Sub 상점내역_선별하기_20241114()
        If DepositGrid.RowCount > 0 Then
        Else
            ' An empty source clears the result grid and skips the totals, so the two total labels
            ' keep their earlier values.
            GetHistoryGrid2.RowCount = 0
            Exit Sub
        End If

        ' 외국인 라디오 체크 확인 ****************************************
        Dim 이택스_체크 As Boolean = False

        ' Sized for the case where every row passes, then trimmed after the loop.
        GetHistoryGrid2.RowCount = DepositGrid.RowCount
        GetHistoryGrid2.SuspendLayout()

        Dim s_i As Integer = 0

        Dim 이름_찾았나 As Boolean = False
        Dim 라디오_조건 As Boolean = False

        ' 이름 있는 것만 검색 및 등록
        Dim i As Integer
        For i = 0 To DepositGrid.RowCount - 1

            이택스_체크 = False


            If GetAccountNumberTextBox.Text.Trim = "" And (GetDetailCheckBox.Checked = False And GetSummaryCheckBox.Checked = False) Then

                이택스_체크 = True

            Else

                '이름 검색
                If GetAccountNumberTextBox.Text.Trim <> "" Then
                    If DepositGrid.Rows(i).Cells(0).Value.ToString.IndexOf(GetAccountNumberTextBox.Text.Trim) >= 0 Then
                        이름_찾았나 = True
                    Else
                        이름_찾았나 = False
                    End If

                Else
                    이름_찾았나 = True

                End If

                If 이름_찾았나 Then

                    If GetSummaryCheckBox.Checked And GetDetailCheckBox.Checked Then
                        라디오_조건 = True
                    ElseIf GetSummaryCheckBox.Checked = False And GetDetailCheckBox.Checked = False Then
                        라디오_조건 = True
                    Else
                        If GetSummaryCheckBox.Checked Then
                            If DepositGrid.Rows(i).Cells(1).Value <> 0 Then
                                라디오_조건 = True
                            Else
                                라디오_조건 = False
                            End If
                        Else 'GetDetailCheckBox.Checked
                            If DepositGrid.Rows(i).Cells(2).Value <> 0 Then
                                라디오_조건 = True
                            Else
                                라디오_조건 = False
                            End If
                        End If

                    End If


                End If

            End If

            '이름 검색 OR 라디오 조건
            If 이택스_체크 Or (이름_찾았나 And 라디오_조건) Then
                Dim j As Integer
                ' Every DepositGrid column is copied by index, so GetHistoryGrid2 needs at least
                ' as many columns. The back colour is reset because this row may have been the
                ' yellow total row of an earlier run.
                For j = 0 To DepositGrid.ColumnCount - 1
                    GetHistoryGrid2.Rows(s_i).Cells(j).Style.BackColor = Color.Empty
                    If DepositGrid.Rows(i).Cells(j).Value Is Nothing Then
                        GetHistoryGrid2.Rows(s_i).Cells(j).Value = "0"
                    Else
                        GetHistoryGrid2.Rows(s_i).Cells(j).Value = DepositGrid.Rows(i).Cells(j).Value
                    End If
                Next


                s_i = s_i + 1
            End If

        Next

        ' One row beyond the matches is kept for the total row, so the grid is never empty at this
        ' point.
        GetHistoryGrid2.RowCount = s_i + 1

        GetHistoryGrid2.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        GetHistoryGrid2.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetHistoryGrid2.Columns(1).DefaultCellStyle.Format = "#,##0"

        GetHistoryGrid2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetHistoryGrid2.Columns(2).DefaultCellStyle.Format = "#,##0"

        GetHistoryGrid2.ClearSelection()

        Dim 입금_계 As Long = 0
        Dim 출금_계 As Long = 0
        If GetHistoryGrid2.RowCount > 0 Then
            Dim k As Integer
            ' Column 2 is summed as deposits and column 1 as withdrawals, over the matched rows
            ' only. With three matches the grid has four rows: rows 0 to 2 are summed and row 3
            ' becomes 합계.
            For k = 0 To GetHistoryGrid2.RowCount - 2
                입금_계 = 입금_계 + GetHistoryGrid2.Rows(k).Cells(2).Value
                출금_계 = 출금_계 + GetHistoryGrid2.Rows(k).Cells(1).Value
            Next
            GetHistoryGrid2.Rows(GetHistoryGrid2.RowCount - 1).Cells(0).Value = "합계"
            GetHistoryGrid2.Rows(GetHistoryGrid2.RowCount - 1).Cells(2).Value = 입금_계
            GetHistoryGrid2.Rows(GetHistoryGrid2.RowCount - 1).Cells(1).Value = 출금_계

            Dim j As Integer
            For j = 0 To GetHistoryGrid2.ColumnCount - 1
                GetHistoryGrid2.Rows(GetHistoryGrid2.RowCount - 1).Cells(j).Style.BackColor = Color.Yellow
            Next

        End If


        GetHistoryGrid2.ResumeLayout()
        GetDescriptionLabel.Text = Format(입금_계, "#,##0")
        GetAmountLabel.Text = Format(출금_계, "#,##0")
    End Sub


    ''' <summary>
    ''' Clears the search. Unchecking a box that was on raises CheckedChanged, which reruns the
    ''' filter through OnFilterOptionChanged.
    ''' </summary>
    Private Sub OnResetSearchClick(sender As Object, e As EventArgs) Handles GetSearchButton2.Click
        GetAccountNumberTextBox.Text = ""
        GetDetailCheckBox.Checked = False
        GetSummaryCheckBox.Checked = False
    End Sub




    Private Sub OnSearchTextChanged(sender As Object, e As EventArgs)
        상점내역_선별하기_20241114()
    End Sub


    Private Sub OnFilterOptionChanged(sender As Object, e As EventArgs) Handles GetDetailCheckBox.CheckedChanged, GetSummaryCheckBox.CheckedChanged
        상점내역_선별하기_20241114()
    End Sub


    ''' <summary>
    ''' Acts once per timer start, because it stops the timer first. It refreshes only the active
    ''' tab, and only when that tab's search text is longer than one character, so a single
    ''' character such as "가" does nothing. Both 상점상세 and 기사별상세 refresh through
    ''' 상점상세_입출내역보기_20241114.
    ''' </summary>
    Private Sub OnRefreshTimerTick(sender As Object, e As EventArgs) Handles GetRefreshTimer.Tick
        종료조건 = True
        GetRefreshTimer.Stop()

        Select Case _activeTabName
            Case "상점내역"
                If GetAccountNumberTextBox.Text.Length > 1 Then 상점내역_선별하기_20241114()
            Case "상점상세"
                If txt_상점명.Text.Length > 1 Then 상점상세_입출내역보기_20241114()
            Case "기사별상세"
                If GetAmountTextBox.Text.Length > 1 Then 상점상세_입출내역보기_20241114()
        End Select
    End Sub


    Private Sub OnNoOpEvent(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnGridCellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Header cells have a negative index and are ignored. Cell 0 of the clicked row becomes the
    ''' shop name for the detail view, so clicking the total row passes "합계".
    ''' </summary>
    Private Sub OnGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GetHistoryGrid2.CellMouseDown

        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub


        Dim 업체명 As String = GetHistoryGrid2.Rows(e.RowIndex).Cells(0).Value.ToString.Trim
        txt_상점명.Text = 업체명

        상점상세_입출내역보기_20241114()
    End Sub

End Class
End Namespace
