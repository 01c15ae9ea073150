' Lets the user search and filter this form's virtual-account deposit and withdrawal history. The
' Search button acts on the selected tab. Clicking a summary row runs a daily fee summary query
' into RowGrid and, when the selection has changed, reloads the detail history. Detail rows sit in
' HistoryGrid and are copied into PageGrid, either all of them or only those matching the agency,
' store, driver and memo criteria. Filter fields and their last-used copies, such as ExtraFilter
' against _exportFileName, are shared by these handlers and decide whether a search reloads from
' the database or only re-filters rows already loaded.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Holds the result of the summary query, which RowGrid is bound to after a successful fetch.
    ''' </summary>
    Dim DT_검색항목 As DataTable

    ''' <summary>
    ''' Only switches back to the first tab; no filter field or grid content is cleared here.
    ''' </summary>
    Private Sub ResetSearchType(sender As Object, e As EventArgs) Handles ClearButton.Click
        GetMainTabControl().SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Search button: tab 0 searches detail history, tab 1 does nothing, and tab 2 only checks that
    ''' the deposit grid has rows.
    ''' </summary>
    Private Sub RunSearchByMode(sender As Object, e As EventArgs) Handles GetSearchButton.Click
        Select Case GetMainTabControl().SelectedIndex
            Case 0
                Cursor.Current = Cursors.WaitCursor
                상세내역_검색조건_설정하기()

                ' When ExtraFilter no longer equals the value recorded by the last summary-row
                ' click, the detail history is reloaded from the database before filtering;
                ' otherwise the rows already in HistoryGrid are only re-filtered.
                If Me.ExtraFilter.Trim <> Me._exportFileName.Trim Then
                    TotalCount = 0
                    항목별_DBG_입출내역_상세내역보기20240813()
                    ' A nonzero flag makes 입출상세내역_설정보기 apply the criteria, where 0 would copy
                    ' every row unfiltered.
                    TotalCount = 1
                    입출상세내역_설정보기(_agencyFilter, _filterDriverName, _driverFilter, _filterEndDate, TotalCount)

                Else
                    TotalCount = 1
                    ' Re-filters only if any of the agency, store, driver or memo criteria differs
                    ' from its stored previous value, compared after trimming.
                    If _agencyFilter.Trim <> _previousAgencyFilter.Trim Or _filterDriverName.Trim <> _previousStoreFilter.Trim Or _driverFilter.Trim <> _previousDriverFilter.Trim Or _filterEndDate.Trim <> Me._lastQuery.Trim Then
                        입출상세내역_설정보기(_agencyFilter, _filterDriverName, _driverFilter, _filterEndDate, 1)
                        ' Exit Select jumps past the cursor reset further down, so the cursor is
                        ' restored here first.
                        Cursor.Current = Cursors.Default
                        Exit Select

                    Else
                        ' Nothing changed, so only the selected item is recorded in the field that
                        ' the summary-row click compares against.
                        _balanceDateFilter = DepositType

                    End If

                End If

                Cursor.Current = Cursors.Default


            Case 1

            Case 2
                If GetDepositGrid().RowCount > 0 Then

                Else
                    MsgBox("확인할 입출 내역이 없습니다!", MsgBoxStyle.Critical)
                End If

        End Select

    End Sub


    ''' <summary>
    ''' Fills PageGrid from HistoryGrid. With I_검색초기화 = 0 every row is copied as is; with any other
    ''' value a row is kept only if it passes all four criteria. Agency, store and driver take
    ''' comma-separated lists matched exactly, and the memo is matched as a substring. An empty
    ''' criterion lets every row pass.
    ''' </summary>
    Public Sub 입출상세내역_설정보기(ByVal S_설정조건_대리점 As String, ByVal S_설정조건_상점 As String, S_설정조건_기사 As String, S_설정조건_적요 As String, I_검색초기화 As Integer)
        Dim S_전체내역_설정 As Boolean = False
        Dim S_검색대리점_설정 As Boolean = False
        Dim S_검색상점_설정 As Boolean = False
        Dim S_검색기사_설정 As Boolean = False
        Dim S_검색적요_설정 As Boolean = False

        Dim I_검색카운트 As Integer = 0

        S_검색대리점_설정 = False
        S_검색상점_설정 = False
        S_검색기사_설정 = False
        S_검색적요_설정 = False


        ' Layout is suspended while rows are rewritten, and each return path below resumes it.
        Me.PageGrid().SuspendLayout()

        Dim S_검색대리점 As String
        Dim S_검색상점 As String
        Dim S_검색기사 As String
        Dim I_대리점수 As Integer
        Dim I_상점수 As Integer
        Dim I_기사수 As Integer

        If HistoryGrid().RowCount > 0 Then
        Else
            Me.PageGrid().ResumeLayout()
            Exit Sub
        End If


        ' PageGrid is sized to HistoryGrid's full row count first, so matches can be written by
        ' index; the extra rows are cut off after the loop.
        PageGrid().ColumnCount = HistoryGrid().ColumnCount

        PageGrid().Rows.Clear()
        PageGrid().RowCount = HistoryGrid().RowCount


        S_검색대리점 = ""
        S_검색상점 = ""
        S_검색기사 = ""

        I_대리점수 = 0
        I_상점수 = 0
        I_기사수 = 0

        ' Splitting an empty string gives a one-element array, so these arrays are never Nothing
        ' even when the flag is 0.
        Dim S_대리점() As String = "".Split(","c)
        Dim S_상점() As String = "".Split(","c)
        Dim S_기사() As String = "".Split(","c)


        If I_검색초기화 = 0 Then

        Else
            S_검색대리점 = Trim(S_설정조건_대리점)
            ' Example: "A, B" splits into "A" and " B"; both sides are trimmed when compared, so a
            ' row with agency "B" matches.
            S_대리점 = S_검색대리점.Split(","c)
            I_대리점수 = S_대리점.Length


            S_검색상점 = Trim(S_설정조건_상점)
            S_상점 = S_검색상점.Split(","c)
            I_상점수 = S_상점.Length

            S_검색기사 = Trim(S_설정조건_기사)
            S_기사 = S_검색기사.Split(","c)
            I_기사수 = S_기사.Length

        End If


        ' Matching rows are packed to the top of PageGrid through I_검색카운트, so row order is kept
        ' but gaps are removed.
        For I_행번호 = 0 To HistoryGrid().RowCount - 1
            If I_검색초기화 = 0 Then
                S_전체내역_설정 = True

                For J_열번호 = 0 To HistoryGrid().ColumnCount - 1
                    PageGrid().Rows(I_행번호).Cells(J_열번호).Value = HistoryGrid().Rows(I_행번호).Cells(J_열번호).Value
                Next

            Else

                If S_설정조건_대리점.Trim = "" Then
                    S_검색대리점_설정 = True

                Else
                    S_검색대리점_설정 = False
                    For J_대리점 = 0 To I_대리점수 - 1
                        If HistoryGrid().Rows(I_행번호).Cells("대리점").Value.ToString.Trim = S_대리점(J_대리점).Trim Then
                            S_검색대리점_설정 = True

                            Exit For
                        End If
                    Next

                End If

                If S_설정조건_상점.Trim = "" Then
                    S_검색상점_설정 = True
                Else
                    S_검색상점_설정 = False

                    For J_상점 = 0 To I_상점수 - 1

                        If HistoryGrid().Rows(I_행번호).Cells("상점").Value.ToString.Trim = S_상점(J_상점).Trim Then


                            S_검색상점_설정 = True
                            Exit For

                        End If

                    Next

                End If

                If S_설정조건_기사.Trim = "" Then
                    S_검색기사_설정 = True

                Else
                    S_검색기사_설정 = False
                    For J_기사 = 0 To I_기사수 - 1
                        If HistoryGrid().Rows(I_행번호).Cells("기사").Value.ToString.Trim = S_기사(J_기사).Trim Then
                            S_검색기사_설정 = True

                            Exit For
                        End If
                    Next
                End If


                If S_설정조건_적요.Trim = "" Then
                    S_검색적요_설정 = True
                Else
                    S_검색적요_설정 = False
                    ' An empty memo cell is written back into HistoryGrid as "", which changes the
                    ' source grid, not only the copy.
                    If HistoryGrid().Rows(I_행번호).Cells("적요").Value Is Nothing Then
                        HistoryGrid().Rows(I_행번호).Cells("적요").Value = ""
                    End If
                    Dim S_검색된_적요확인 As String = HistoryGrid().Rows(I_행번호).Cells("적요").Value.ToString.Trim

                    ' A row with an empty memo never matches a nonempty memo criterion.
                    If S_검색된_적요확인 = "" Then

                    Else

                        ' Substring test: the criterion "입금" matches the memo "가상입금". The
                        ' criterion itself is not trimmed, so any spaces around it must also
                        ' appear in the memo.
                        If S_검색된_적요확인.IndexOf(S_설정조건_적요) >= 0 Then
                            S_검색적요_설정 = True
                        End If

                    End If

                End If


                If S_검색대리점_설정 = True And S_검색상점_설정 = True And S_검색기사_설정 = True And S_검색적요_설정 = True Then
                    S_전체내역_설정 = True
                Else
                    S_전체내역_설정 = False
                End If

                If S_전체내역_설정 = True Then

                    For K_열번호 = 0 To HistoryGrid().ColumnCount - 1
                        PageGrid().Rows(I_검색카운트).Cells(K_열번호).Value = HistoryGrid().Rows(I_행번호).Cells(K_열번호).Value
                    Next

                    I_검색카운트 = I_검색카운트 + 1


                End If

            End If
        Next

        ' Drops the unused rows left over from the initial sizing; with 3 matches out of 10 rows,
        ' RowCount becomes 3.
        If I_검색초기화 = 0 Then
            PageGrid().RowCount = HistoryGrid().RowCount
        Else
            PageGrid().RowCount = I_검색카운트


        End If


        ' Columns are addressed both by name and by position, so the order and names of
        ' HistoryGrid's columns must stay as these lines expect.
        PageGrid().Columns.Item("듀얼비밀번호").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        PageGrid().Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        PageGrid().Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        PageGrid().Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        PageGrid().Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        PageGrid().Columns.Item(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        PageGrid().Columns.Item("봉사료").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Formats column 0 as a date with an abbreviated weekday, e.g. 2024-08-13 followed by the
        ' day name.
        PageGrid().Columns.Item(0).DefaultCellStyle.Format = "yyyy-MM-dd(ddd)"
        PageGrid().Columns.Item("자동출금금액1").DefaultCellStyle.Format = "#,##0"
        PageGrid().Columns.Item("거래금액조원1").DefaultCellStyle.Format = "#,##0"
        PageGrid().Columns.Item("가맹점닉넴").DefaultCellStyle.Format = "#,##0"
        PageGrid().Columns.Item("입금금액_CMS1").DefaultCellStyle.Format = "#,##0"

        PageGrid().Columns.Item("거래금액조원").Visible = False

        PageGrid().Columns.Item(1).Width = 70
        PageGrid().Columns.Item(2).Width = 80
        PageGrid().Columns.Item(3).Width = 90
        PageGrid().Columns.Item(4).Width = 350
        PageGrid().Columns.Item(5).Width = 180
        PageGrid().Columns.Item(6).Width = 180

        PageGrid().ClearSelection()

        If PageGrid().RowCount > 0 Then

        Else
            Me.PageGrid().ResumeLayout()
            Exit Sub
        End If

        Me.PageGrid().ResumeLayout()

    End Sub

    Private Sub OnDetailCellClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Runs a per-day fee summary for the selected item and store, grouped by day and DepositFee,
    ''' and binds it to RowGrid.
    ''' </summary>
    Public Sub 항목별_가상계좌입출내역보기20190507_분류()
        Dim DT_시작날짜 As Date = StartDateMaskBox().Text
        Dim DT_종료날짜 As Date = EndDateMaskBox().Text
        Dim S_시작날짜 As String = Format(DT_시작날짜, "yyyy-MM-dd")
        Dim S_종료날짜 As String = Format(DT_종료날짜, "yyyy-MM-dd")
        Dim I_일자 As Integer = DateDiff(DateInterval.Day, DT_시작날짜, DT_종료날짜)

        ' A span over 31 days resets the end date to one day after the start; with a start of
        ' 2024-01-01 and an end of 2024-02-15 (45 days), the end becomes 2024-01-02.
        If I_일자 > 31 Then
            MsgBox("조회 가능한 날짜가 아닙니다. 기간을 한달 미만으로 설정해주시기 바랍니다", MsgBoxStyle.Critical)
            DT_종료날짜 = DateAdd("d", 1, DT_시작날짜)
            EndDateMaskBox().Text = DT_종료날짜
            S_종료날짜 = Format(DT_종료날짜, "yyyy-MM-dd")
        Else


        End If

        Dim S_QR_전체내역_검색 As String
        S_QR_전체내역_검색 = ""

        ' Characters 1-4, 6-7 and 9-10 of Agent_DateSendADT are joined with '-', which turns it
        ' into yyyy-MM-dd; this relies on the stored text keeping year, month and day at those
        ' positions.
        S_QR_전체내역_검색 = "select substring(Agent_DateSendADT,1,4)+'-'+substring(Agent_DateSendADT,6,2)+'-'+substring(Agent_DateSendADT,9,2) as 출금일시 "
        S_QR_전체내역_검색 = S_QR_전체내역_검색 & ",DepositFee as 수수료 "
        S_QR_전체내역_검색 = S_QR_전체내역_검색 & ",sum(DepositCMS) as CMS수수료"
        S_QR_전체내역_검색 = S_QR_전체내역_검색 & "  FROM " & AppGlobals.GlobalState.DatabaseName & ".dbo.Talmetra_ADT_TBL   Where SC_MoneyType like '%중요%'"
        If DepositType <> "" Then
            ' Single quotes are doubled so the value stays inside its SQL string literal.
            S_QR_전체내역_검색 = S_QR_전체내역_검색 & " and Agent_Payerid = '" & Replace(DepositType, "'", "''") & "' "
        End If

        If StatusFilter <> "" Then
            S_QR_전체내역_검색 = S_QR_전체내역_검색 & " and PayeeName = '" & Replace(StatusFilter, "'", "''") & "' "
        End If

        ' Both sides are yyyy-MM-dd text, so the string BETWEEN compares dates in calendar order
        ' and includes both end days.
        S_QR_전체내역_검색 = S_QR_전체내역_검색 & " and substring(Agent_DateSendADT,1,4)+'-'+substring(Agent_DateSendADT,6,2)+'-'+substring(Agent_DateSendADT,9,2) between '" & S_시작날짜 & "' and '" & S_종료날짜 & "'   "
        S_QR_전체내역_검색 = S_QR_전체내역_검색 & "group by substring(Agent_DateSendADT,1,4)+'-'+substring(Agent_DateSendADT,6,2)+'-'+substring(Agent_DateSendADT,9,2) ,DepositFee"
        S_QR_전체내역_검색 = S_QR_전체내역_검색 & " order by DepositFee asc  "

        ' On failure the grid keeps whatever DataSource it had before.
        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(S_QR_전체내역_검색, _dataAdapter, DT_검색항목) Then

        Else
            RowGrid().DataSource = DT_검색항목
        End If

        ' A bound grid refuses a row count; bound to an empty table it already shows no rows.
        If RowGrid().RowCount < 1 AndAlso RowGrid().DataSource Is Nothing Then
            RowGrid().RowCount = 0
        Else

        End If
        ' Formatting indexes columns 0 to 2, matching the three columns selected by the query.
        RowGrid().Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        RowGrid().Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        RowGrid().Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        RowGrid().Columns.Item(2).DefaultCellStyle.Format = "#,##0"

        RowGrid().Columns.Item(0).Width = 100
        RowGrid().Columns.Item(1).Width = 60
        RowGrid().Columns.Item(2).Width = 80

        RowGrid().ClearSelection()

    End Sub

    ''' <summary>
    ''' Clicking a summary row selects its item and store, refreshes the fee summary, and reloads
    ''' detail history only when the selection differs from the last one.
    ''' </summary>
    Private Sub OnSummaryCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles TotalGrid.CellMouseDown
        ' Header clicks give a negative index and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        Dim S_출력항목 As String


        TotalGrid().CurrentCell = TotalGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)
        Cursor.Current = Cursors.WaitCursor

        S_출력항목 = TotalGrid().CurrentRow.Cells(0).Value.ToString.Trim
        ' Each listed constant maps to itself and Case Else takes the text as is, so DepositType
        ' always equals the trimmed first-column text.
        Select Case S_출력항목
            Case cGS_스케쥴링_대리점_전체항목_입금
                DepositType = cGS_스케쥴링_대리점_전체항목_입금
            Case cGS_스케쥴링_대리점_전체항목_출금
                DepositType = cGS_스케쥴링_대리점_전체항목_출금
            Case cGS_스케쥴링_대리점_전체항목_출금취소
                DepositType = cGS_스케쥴링_대리점_전체항목_출금취소
            Case cGS_스케쥴링_대리점_전체항목_상점환불
                DepositType = cGS_스케쥴링_대리점_전체항목_상점환불
            Case Else
                DepositType = S_출력항목
        End Select


        AccountFilter = ""
        StatusFilter = TotalGrid().CurrentRow.Cells("상점").Value.ToString.Trim

        ' The summary query runs before the change check, so it is refreshed even when the detail
        ' reload below is skipped.
        Call 항목별_가상계좌입출내역보기20190507_분류()
        ' If the item, ExtraFilter and store all match the last click, the detail history already
        ' loaded is kept.
        If DepositType = _balanceDateFilter And ExtraFilter = _exportFileName And StatusFilter = _driverSearchFilter Then
            Cursor.Current = Cursors.Default
            Exit Sub
        Else

        End If
        ' These remembered values are what RunSearchByMode compares ExtraFilter against to choose
        ' between reloading and re-filtering.
        Me._balanceDateFilter = DepositType
        Me._exportFileName = Me.ExtraFilter
        Me._driverSearchFilter = Me.StatusFilter

        Call 항목별_DBG_입출내역_상세내역보기20240813()
        항목별_일자별내용보기_20240806(DepositType, StatusFilter)


        Call 검색항목_다시설정하기()

        ' Flag 0 shows every reloaded row unfiltered in PageGrid.
        TotalCount = 0
        입출상세내역_설정보기(_agencyFilter, _filterDriverName, _driverFilter, _filterEndDate, TotalCount)

        Cursor.Current = Cursors.Default


    End Sub

End Class

End Namespace
