' Loads store transaction rows for a date range from the database into grids and filters them on
' screen. 가상계좌_기사상점_입출_상세내역보기_20181010 runs the query chosen by its kind argument. One kind fills
' BalanceGrid with a grouped per-store summary; the other fills LedgerGrid with detail rows and
' builds a checkable reference-code list in GetBalanceGrid from a second query.
' 상점상세_입출내역보기_20241114 then copies the LedgerGrid rows that pass the name, amount, direction and
' checked-reference filters into GetAccountGrid and adds a yellow totals row. Key-up handlers
' rerun that filter only while boolean_현재로딩중 is True, and the apply button sets _isLoaded from the
' checkboxes first.
Imports ZENNENO.modulr_엑셀기능
Imports ZENNENO.Program
Imports MqttLib
Imports AppGlobals.GlobalState

Namespace ZENNENO
Partial Public Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each query has its own adapter/table pair, passed to GetDatatable and then bound to a grid:
    ''' the detail pair to BalanceGrid, the selection pair to LedgerGrid, the check pair to
    ''' GetExportGrid.
    ''' </summary>
    Dim _detailTable2 As DataTable
    Dim _detailAdapter As SqlClient.SqlDataAdapter
    Dim _selectionTable As DataTable
    Dim _selectionAdapter As SqlClient.SqlDataAdapter
    Dim _checkTable As DataTable
    Dim _checkAdapter As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Gate for the key-up handlers below: they refilter only while this is True. OnSearchTextKeyUp
    ''' sets it False.
    ''' </summary>
    Dim boolean_현재로딩중 As Boolean

    ''' <summary>
    ''' S확인_내용 is the store code used by the summary branch. s_종류 selects the branch; a value
    ''' matching neither case runs no query.
    ''' </summary>
    Sub 가상계좌_기사상점_입출_상세내역보기_20181010(ByVal S확인_내용 As String, ByVal s_종류 As String)
        Dim s_입금 As String
        Dim s_출금 As String

        ' With On Error Resume Next, a failing statement is skipped and execution goes on at the
        ' next one. For example, a query or grid step that raises does not leave the method.
        On Error Resume Next

        Dim d_시작일자 As Date
        Dim d_종료일자 As Date

        Dim nDiff As Integer
        d_시작일자 = StartDateMaskBox.Text
        d_종료일자 = EndDateMaskBox.Text
        ' Both dates come from the mask-box text. DateDiff counts whole days from start to end, so
        ' a reversed range gives a negative value and passes this check.
        nDiff = DateDiff(DateInterval.Day, d_시작일자, d_종료일자)

        If nDiff > 31 Then
            MsgBox(sz_기간을_확인해주세요_조회가능한_기간은_최대_31일_입니다, MsgBoxStyle.Critical)
            ' After rejecting a range over 31 days, the end box is reset to the start date plus
            ' one sz_Day step. The user can then search again from the same start.
            d_종료일자 = DateAdd(sz_Day, 1, d_시작일자)
            EndDateMaskBox.Text = d_종료일자
            Exit Sub
        End If
        ' Both bound strings start as the start date and are handed to BuildSuffixedPair with the
        ' two dates. Whatever they hold afterwards becomes the BETWEEN bounds of every query
        ' below.
        s_입금 = d_시작일자
        s_출금 = d_시작일자

        App.Configuration.RecordLoader.BuildSuffixedPair(d_시작일자, d_종료일자, s_입금, s_출금)

        Select Case s_종류

            Case sz_상점구분

                Dim s_입금합계 As Long
                Dim s_출금합계 As Long

                ' The first eight characters of the column-list constant are dropped and sz_select
                ' is put in front. The rest of the list is reused after the new prefix.
                s_cmd = sz_select & sz_상점정보_요약.Substring(8)
                ' The zero columns keep the grid's column layout fixed so the index-based styling
                ' below lines up. Only 잔액 is aggregated.
                s_cmd += " , 0 as 입금금액_직전, 0 as 입금금액, 0 as 출금금액, 0 as 출금금액_직전, sum(su_상점상세.결사금액 ) as 잔액"
                s_cmd = s_cmd & vbCrLf & "   from " & DatabaseName & ".dbo.su_상점상세 " & vbCrLf
                ' Single quotes in the store code are doubled so the value stays inside its SQL
                ' string literal.
                s_cmd = s_cmd & "where su_상점상세.상점코드 = '" & Replace(S확인_내용, "'", "''") & "'"
                s_cmd = s_cmd & " and su_상점상세.기사일자 between '" & s_입금 & "' and '" & s_출금 & "' and su_상점상세.row_확인=0 and su_상점상세.row_종료2=0 "
                s_cmd += " group by" & sz_group_상점정보_요약
                ' GetDatatable returning False ends the method before the grid is rebound, so the
                ' previous contents stay on screen.
                If Not DataAccess2.ServerRegistry.Server01.GetDatatable(s_cmd, _detailAdapter, _detailTable2) Then
                    Exit Sub
                End If
                BalanceGrid.DataSource = _detailTable2

                BalanceGrid.Columns(0).Width = 100
                BalanceGrid.Columns(1).Width = 100
                BalanceGrid.Columns(2).Width = 100
                BalanceGrid.Columns(3).Width = 100
                BalanceGrid.Columns(4).Width = 500

                BalanceGrid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                BalanceGrid.Columns(0).DefaultCellStyle.Format = sz_날짜포맷_기본
                BalanceGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                BalanceGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                BalanceGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                BalanceGrid.Columns(2).DefaultCellStyle.Format = g_says_comma_format
                BalanceGrid.Columns(3).DefaultCellStyle.Format = g_says_comma_format
                BalanceGrid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                BalanceGrid.Columns(5).DefaultCellStyle.Format = g_says_comma_format
                BalanceGrid.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                BalanceGrid.Columns(6).DefaultCellStyle.Format = g_says_comma_format

                BalanceGrid.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                BalanceGrid.Columns(7).DefaultCellStyle.Format = g_says_comma_format
                BalanceGrid.ClearSelection()


                ' The totals go into the grid's last row. The loop therefore sums rows 0 to
                ' RowCount-2, and the last row's label cell and both amount cells are overwritten.
                ' For example, with 4 rows, rows 0 to 2 are summed into row 3.
                s_입금합계 = 0
                s_출금합계 = 0

                If BalanceGrid.RowCount > 0 Then
                    For i As Integer = 0 To BalanceGrid.RowCount - 2
                        s_입금합계 += BalanceGrid.Rows(i).Cells(sz_입금금액).Value
                        s_출금합계 += BalanceGrid.Rows(i).Cells(sz_출금금액).Value
                    Next

                    BalanceGrid.Rows(BalanceGrid.RowCount - 1).Cells(4).Value = sz_합계
                    BalanceGrid.Rows(BalanceGrid.RowCount - 1).Cells(sz_입금금액).Value = s_입금합계
                    BalanceGrid.Rows(BalanceGrid.RowCount - 1).Cells(sz_출금금액).Value = s_출금합계

                    For i As Integer = 0 To BalanceGrid.ColumnCount - 1
                        BalanceGrid.Rows(BalanceGrid.RowCount - 1).Cells(i).Style.BackColor = Color.Yellow
                    Next
                End If

            Case sz_기사명

                ' Detail rows for every store in the date range whose sz_종결여부 column is 0 are
                ' loaded. They form the full set that 상점상세_입출내역보기_20241114 later filters.
                s_cmd = sz_select & sz_상점상세정보.Substring(8)
                s_cmd += sz_frm_case_상점상세
                s_cmd = s_cmd & vbCrLf & "   from " & DatabaseName & ".dbo.su_상점상세 " & vbCrLf
                s_cmd = s_cmd & "where su_상점상세.기사일자 between '" & s_입금 & "' and '" & s_출금 & "'"
                s_cmd += " and " & sz_종결여부 & " = 0 "


                If Not DataAccess2.ServerRegistry.Server01.GetDatatable(s_cmd, _selectionAdapter, _selectionTable) Then
                    Exit Sub
                End If
                LedgerGrid.DataSource = _selectionTable

                s_cmd = ""


                ' A second query reads reference codes from su_CMS_패치학원 for the same dates. It
                ' keeps rows that are unfinished, unsettled and have a positive 결사번호.
                s_cmd = sz_select & sz_상점상세정보_요약.Substring(8)
                s_cmd += sz_frm_case_상점상세
                s_cmd = s_cmd & vbCrLf & "   from " & DatabaseName & ".dbo.su_CMS_패치학원 " & vbCrLf
                s_cmd = s_cmd & "where su_CMS_패치학원.기사일자 between '" & s_입금 & "' and '" & s_출금 & "'"
                s_cmd += " and " & sz_종결여부 & " = 0  and " & sz_결재여부 & " = 0 and su_CMS_패치학원.결사번호 > 0 "

                ' Layout is suspended while the grid is rebound. The failure path resumes it
                ' before exiting so the grid is not left suspended.
                GetExportGrid.SuspendLayout()
                If Not DataAccess2.ServerRegistry.Server01.GetDatatable(s_cmd, _checkAdapter, _checkTable) Then
                    GetExportGrid.ResumeLayout()
                    Exit Sub
                End If
                GetExportGrid.DataSource = _checkTable
                ' GetBalanceGrid is resized to one row per reference row. Each row gets an
                ' unchecked box in column 0 and the code from the export grid's column 0 in column
                ' 1. When no rows come back the list is emptied.
                If GetExportGrid.RowCount > 0 Then
                    GetBalanceGrid.RowCount = GetExportGrid.RowCount
                    For i As Integer = 0 To GetExportGrid.RowCount - 1
                        GetBalanceGrid.Rows(i).Cells(0).Value = False
                        GetBalanceGrid.Rows(i).Cells(1).Value = GetExportGrid.Rows(i).Cells(0).Value
                    Next
                Else
                    GetBalanceGrid.RowCount = 0
                End If
                GetExportGrid.ResumeLayout()

                상점상세_입출내역보기_20241114()

        End Select


    End Sub

    ''' <summary>
    ''' Stores the sender's Text as the active tab name and clears the loading gate. Stop followed
    ''' by Start restarts the timer's interval from zero, so repeated key-ups keep pushing the tick
    ''' back.
    ''' </summary>
    Private Sub OnSearchTextKeyUp(ByVal e As Object, ByVal g As KeyEventArgs)

        _activeTabName = e.Text
        boolean_현재로딩중 = False
        GetRefreshTimer.Stop()
        GetRefreshTimer.Start()


    End Sub
    Private Sub OnSelectKeyUp(ByVal e As Object, ByVal g As KeyEventArgs) Handles GetAccountNumberTextBox.KeyUp
        ' Keys.ProcessKey is the key code reported during IME composition. Such key-ups are
        ' ignored so half-composed input does not trigger a search.
        If g.KeyCode = Keys.ProcessKey Then
            Exit Sub
        End If

        ' Filtering starts only once the box holds at least two characters and the loading gate is
        ' set.
        If GetAccountNumberTextBox.Text.Length > 1 Then
            If boolean_현재로딩중 Then
                상점내역_선별하기_20241114()
            Else
            End If
        End If

    End Sub
    Private Sub OnDetailKeyUp(ByVal e As Object, ByVal g As KeyEventArgs) Handles SearchTextBox.KeyUp

        If g.KeyCode = Keys.ProcessKey Then
            Exit Sub
        End If

        ' The length test uses tb_기사명, the name filter that 상점상세_입출내역보기_20241114 matches against
        ' the 상점명 column.
        If tb_기사명.Text.Length > 1 Then
            If boolean_현재로딩중 Then
                상점상세_입출내역보기_20241114()
            Else
            End If
        End If

    End Sub
    Private Sub OnDetailTextKeyUp(ByVal e As Object, ByVal g As KeyEventArgs) Handles GetAmountTextBox.KeyUp

        If g.KeyCode = Keys.ProcessKey Then
            Exit Sub
        End If


        ' The amount box must hold at least two characters before the list is refiltered.
        If GetAmountTextBox.Text.Length > 1 Then
            If boolean_현재로딩중 Then
                상점상세_입출내역보기_20241114()
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds GetAccountGrid from LedgerGrid, keeping only matching rows in their original order.
    ''' With 10 ledger rows of which 3 match, rows 0 to 2 get the copies and RowCount becomes 4,
    ''' with row 3 holding the totals. With no matches, only a zero totals row remains.
    ''' </summary>
    Sub 상점상세_입출내역보기_20241114()

        ' If LedgerGrid is empty, the method exits after clearing, so GetAccountGrid stays empty
        ' with no totals row.
        GetAccountGrid.Rows.Clear()

        If LedgerGrid.RowCount > 0 Then
        Else
            Exit Sub
        End If
        Dim 핸들링_내용포함 As Boolean


        Dim 상점대략_매칭 As Boolean
        Dim 계산_찾고자하는_금액 As Boolean
        Dim 계산_찾고자하는_현장명 As Boolean
        Dim 계산_찾고자하는_기사명 As Boolean

        핸들링_내용포함 = False

        ' Rows are preallocated to the largest possible count and trimmed after the loop. Cells
        ' are written by index, so GetAccountGrid must have at least LedgerGrid's columns in the
        ' same order.
        GetAccountGrid.RowCount = LedgerGrid.RowCount
        GetAccountGrid.SuspendLayout()
        Dim i_행번호 As Integer = 0
        상점대략_매칭 = False
        계산_찾고자하는_현장명 = False
        계산_찾고자하는_금액 = False
        계산_찾고자하는_기사명 = False

        For ncnt As Integer = 0 To LedgerGrid.RowCount - 1
            핸들링_내용포함 = False
            ' With no name, no amount and no reference filter, every row is taken without running
            ' the individual tests.
            If tb_기사명.Text.Trim = "" And GetAmountTextBox.Text.Trim = "" And Not _isLoaded Then
                핸들링_내용포함 = True
            Else

                If tb_기사명.Text.Trim <> "" Then
                    ' Name and amount tests are substring matches on the cell text. Amount filter
                    ' "50" matches both 15000 and 5000, because IndexOf finds it at any position.
                    If LedgerGrid.Rows(ncnt).Cells(sz_상점명).Value.ToString.IndexOf(tb_기사명.Text.Trim) >= 0 Then
                        상점대략_매칭 = True
                    Else
                        상점대략_매칭 = False
                    End If
                Else
                    상점대략_매칭 = True
                End If

                If GetAmountTextBox.Text.Trim <> "" Then
                    If LedgerGrid.Rows(ncnt).Cells(sz_금액).Value.ToString.IndexOf(GetAmountTextBox.Text.Trim) >= 0 Then
                        계산_찾고자하는_금액 = True
                    Else
                        계산_찾고자하는_금액 = False
                    End If
                Else
                    계산_찾고자하는_금액 = True
                End If

                ' And binds tighter than Or, so this is true when both boxes are checked or
                ' neither is. Otherwise only rows with a nonzero 입금금액 (first box) or nonzero 출금금액
                ' (second box) pass.
                If GetVirtualAccountCheckBox.Checked And GetIncomeCheckBox.Checked Or (Not GetVirtualAccountCheckBox.Checked And Not GetIncomeCheckBox.Checked) Then
                    계산_찾고자하는_현장명 = True
                Else
                    If GetVirtualAccountCheckBox.Checked Then
                        If LedgerGrid.Rows(ncnt).Cells(sz_입금금액).Value <> 0 Then
                            계산_찾고자하는_현장명 = True
                        Else
                            계산_찾고자하는_현장명 = False
                        End If
                    Else
                        If LedgerGrid.Rows(ncnt).Cells(sz_출금금액).Value <> 0 Then
                            계산_찾고자하는_현장명 = True
                        Else
                            계산_찾고자하는_현장명 = False
                        End If
                    End If
                End If

                Dim s_참조코드 As String
                계산_찾고자하는_기사명 = False

                ' When a reference filter is active, a row passes only if its reference code
                ' contains the code of at least one checked GetBalanceGrid row. A blank reference
                ' code never passes.
                If _isLoaded Then
                    s_참조코드 = LedgerGrid.Rows(ncnt).Cells(sz_참조코드).Value.ToString.Trim

                    If s_참조코드 <> "" And GetBalanceGrid.RowCount > 0 Then

                        For i As Integer = 0 To GetBalanceGrid.RowCount - 1
                            If GetBalanceGrid.Rows(i).Cells(0).Value = True Then
                                If s_참조코드.IndexOf(GetBalanceGrid.Rows(i).Cells(1).Value.ToString.Trim) >= 0 Then
                                    계산_찾고자하는_기사명 = True
                                End If
                            End If
                        Next

                    End If
                Else
                    계산_찾고자하는_기사명 = True
                End If
            End If

            ' A row is copied only when all four tests pass, or when the unfiltered case above
            ' applied.
            If 핸들링_내용포함 Or (상점대략_매칭 And 계산_찾고자하는_금액 And 계산_찾고자하는_현장명 And 계산_찾고자하는_기사명) Then

                For col As Integer = 0 To LedgerGrid.ColumnCount - 1
                    ' Empty cells become "". Column 0 is reformatted as a date with the weekday
                    ' abbreviated in the current culture.
                    If LedgerGrid.Rows(ncnt).Cells(col).Value Is Nothing Then
                        GetAccountGrid.Rows(i_행번호).Cells(col).Value = ""
                    Else
                        If col = 0 Then
                            GetAccountGrid.Rows(i_행번호).Cells(col).Value = Format(LedgerGrid.Rows(ncnt).Cells(col).Value, "yyyy-MM-dd(ddd)")
                        Else
                            GetAccountGrid.Rows(i_행번호).Cells(col).Value = LedgerGrid.Rows(ncnt).Cells(col).Value
                        End If
                    End If

                Next
                i_행번호 += 1

            End If


        Next

        ' One row beyond the copied rows is kept for the totals.
        GetAccountGrid.RowCount = i_행번호 + 1

        GetAccountGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetAccountGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        GetAccountGrid.Columns(2).DefaultCellStyle.Format = sz_날짜포맷_기본
        GetAccountGrid.Columns(3).DefaultCellStyle.Format = sz_날짜포맷_기본


        GetAccountGrid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetAccountGrid.Columns(5).DefaultCellStyle.Format = g_says_comma_format
        GetAccountGrid.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetAccountGrid.Columns(6).DefaultCellStyle.Format = g_says_comma_format

        GetAccountGrid.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetAccountGrid.Columns(7).DefaultCellStyle.Format = g_says_comma_format

        GetAccountGrid.ResumeLayout()
        GetAccountGrid.ClearSelection()

        Dim 입금합계, 출금합계 As Long

        입금합계 = 0
        출금합계 = 0
        If GetAccountGrid.RowCount > 0 Then
            ' The ledger's 입금금액 column adds up into the deposit total and its 출금금액 column into
            ' the withdrawal total. The last row is skipped because it holds the totals.
            For i As Integer = 0 To GetAccountGrid.RowCount - 2
                입금합계 += GetAccountGrid.Rows(i).Cells(LedgerGrid.Columns(sz_입금금액).Index).Value
                출금합계 += GetAccountGrid.Rows(i).Cells(LedgerGrid.Columns(sz_출금금액).Index).Value
            Next

            ' The label goes in column 1, unlike the summary grid, which uses column 4. Column
            ' positions for the amounts are looked up by name on LedgerGrid and reused here.
            GetAccountGrid.Rows(GetAccountGrid.RowCount - 1).Cells(1).Value = "합계"
            GetAccountGrid.Rows(GetAccountGrid.RowCount - 1).Cells(LedgerGrid.Columns(sz_입금금액).Index).Value = 입금합계
            GetAccountGrid.Rows(GetAccountGrid.RowCount - 1).Cells(LedgerGrid.Columns(sz_출금금액).Index).Value = 출금합계

            For i As Integer = 0 To GetAccountGrid.ColumnCount - 1
                GetAccountGrid.Rows(GetAccountGrid.RowCount - 1).Cells(i).Style.BackColor = Color.Yellow
            Next
        End If

    End Sub

    ''' <summary>
    ''' _isLoaded becomes True if any reference row is checked. The filter then requires a reference
    ''' match, and the unfiltered shortcut is disabled.
    ''' </summary>
    Private Sub OnApplyClick(sender As Object, e As EventArgs) Handles GetPrintButton.Click

        GetResultPanel.Visible = False
        _isLoaded = False
        For i As Integer = 0 To GetBalanceGrid.RowCount - 1
            If GetBalanceGrid.Rows(i).Cells(0).Value = True Then
                _isLoaded = True
                Exit For
            End If
        Next

        상점상세_입출내역보기_20241114()

    End Sub

    Private Sub OnEmptyClick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shows or hides the result panel. The apply handler always hides it before refiltering.
    ''' </summary>
    Private Sub OnTogglePanelClick(sender As Object, e As EventArgs) Handles GetRefreshButton.Click
        If GetResultPanel.Visible Then
            GetResultPanel.Visible = False
        Else

            GetResultPanel.Visible = True
        End If
    End Sub


End Class
End Namespace
