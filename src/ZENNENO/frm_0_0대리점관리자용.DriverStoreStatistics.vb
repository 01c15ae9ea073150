' Copies the dealer-grid rows for one driver code or one assignment value into the column grid,
' then labels and colours each copied row by its parking-day count. The dealer grid is sorted
' first, so rows are copied in that order; the column grid is then re-sorted by 주차순서 before the
' labelling loop numbers and tints each row. The two masked-box handlers each fetch a box through
' a getter, let DatePickerHelper fill it, and store it back through the matching setter.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When s_종류 is "배정", S확인_내용 is matched against the 배정 cell; for any other value it is matched
    ''' against 기사코드.
    ''' </summary>
    Public Sub 기사상점통계내역보기_20160426(ByVal S확인_내용 As String, ByVal s_종류 As String)
        Dim b_check As Boolean
        Dim i As Integer, j As Integer, k As Integer, L As Integer
        Dim i_주차_일수 As Integer, b_주차중 As Boolean
        Dim dt1 As Date, dt2 As Date, dt3 As Date
        ' This sort sets the order in which matches are copied, because the copy loop walks the
        ' dealer rows by index.
        If s_종류 = "배정" Then
            GetDealerGrid().Sort(GetDealerGrid().Columns("목적지"), System.ComponentModel.ListSortDirection.Ascending)
        Else
            GetDealerGrid().Sort(GetDealerGrid().Columns("상차일"), System.ComponentModel.ListSortDirection.Ascending)
        End If

        GetColumnGrid().RowCount = 0
        GetColumnGrid().SuspendLayout()
        Me.Cursor = Cursors.WaitCursor

        _matchedRowCount = 0
        ' The grid is sized for the case where every row matches, so each match can be written by
        ' index; the unused tail is cut off after the loop.
        GetColumnGrid().RowCount = GetDealerGrid().RowCount

        For i = 0 To GetDealerGrid().RowCount - 1
            b_check = False
            If s_종류 = "배정" Then
                ' "전체" keeps every row; any other value needs both the 배정 cell to match and 노선 to
                ' equal the current database name.
                If S확인_내용 = "전체" Then
                    b_check = True
                ElseIf GetDealerGrid().Rows(i).Cells("배정").Value.ToString.Trim = S확인_내용 And GetDealerGrid().Rows(i).Cells("노선").Value.ToString.Trim = AppGlobals.GlobalState.DatabaseName Then
                    b_check = True
                End If
            ElseIf GetDealerGrid().Rows(i).Cells("기사코드").Value.ToString.Trim = S확인_내용 Then
                b_check = True
            End If

            If b_check = True Then
                _matchedRowCount = _matchedRowCount + 1
                ' Cells are copied by column index, so both grids must have the same column order.
                For j = 0 To GetDealerGrid().ColumnCount - 1
                    ' DBNull cells are skipped, so the target cell keeps the empty value it got
                    ' when the row was created.
                    If IsDBNull(GetDealerGrid().Rows(i).Cells(j).Value) = True Then GoTo L_1
                    GetColumnGrid().Rows(_matchedRowCount - 1).Cells(j).Value = GetDealerGrid().Rows(i).Cells(j).Value
L_1:
                Next
            End If

        Next

        GetColumnGrid().RowCount = _matchedRowCount
        GetColumnGrid().Sort(GetColumnGrid().Columns("주차순서"), System.ComponentModel.ListSortDirection.Descending)
        _matchedRowCount = GetColumnGrid().RowCount
        GetColumnGrid().Columns("제조사").DefaultCellStyle.Format = "yyMMdd HH:mm:ss"
        GetColumnGrid().Columns("출고일").DefaultCellStyle.Format = "yyMMdd HH:mm:ss"
        GetColumnGrid().Columns("최초입고일").DefaultCellStyle.Format = "yyMMdd HH:mm:ss"
        GetColumnGrid().Columns("상차일").DefaultCellStyle.Format = "yyMMdd HH:mm:ss"
        GetColumnGrid().Columns("해지일").DefaultCellStyle.Format = "yyMMdd HH:mm:ss"
        GetColumnGrid().Columns("배차일").DefaultCellStyle.Format = "yyMMdd HH:mm:ss"
        GetColumnGrid().Columns("배송완료").DefaultCellStyle.Format = "yyMMdd HH:mm:ss"
        GetColumnGrid().Columns("설치완료").DefaultCellStyle.Format = "yyMMdd HH:mm:ss"
        For i = 0 To GetColumnGrid().RowCount - 1
            i_주차_일수 = GetColumnGrid().Rows(i).Cells("주차일수").Value

            ' Rows are numbered from the top down, so with 5 rows the first gets 5 and the last
            ' gets 1.
            GetColumnGrid().Rows(i).Cells("순서").Value = GetColumnGrid().RowCount - i
            b_주차중 = False
            If GetColumnGrid().Rows(i).Cells("차량위치").Value > 0 Then
                GetColumnGrid().Rows(i).Cells("순서").Style.BackColor = Color.FromArgb(210, 255, 210)
            End If
            ' Day counts 0–1 give "오늘", 2–3 give "어제", 4 is split further, 5 gives "장기", and any
            ' other count gives "NO".
            Select Case i_주차_일수
                Case 0, 1
                    GetColumnGrid().Rows(i).Cells("주차").Value = "오늘"

                Case 2, 3
                    GetColumnGrid().Rows(i).Cells("주차").Value = "어제"

                Case 4
                    b_check = False
                    ' An empty 배정 cell jumps past the text check with b_check still False, so the
                    ' row is treated as "주말".
                    If GetColumnGrid().Rows(i).Cells("배정").Value Is Nothing Then GoTo 월요일

                    If GetColumnGrid().Rows(i).Cells("배정").Value.ToString.IndexOf("월요일") >= 0 Then b_check = True
월요일:
                    If b_check = True Then
                        GetColumnGrid().Rows(i).Cells("주차").Value = "월요일"
                        For k = 0 To GetColumnGrid().ColumnCount - 1
                            GetColumnGrid().Rows(i).Cells(k).Style.BackColor = Color.FromArgb(210, 210, 210)
                        Next
                    Else
                        GetColumnGrid().Rows(i).Cells("주차").Value = "주말"
                        dt1 = GetColumnGrid().Rows(i).Cells("제조사").Value
                        dt2 = GetColumnGrid().Rows(i).Cells("등록일").Value
                        dt3 = GetColumnGrid().Rows(i).Cells("입고일").Value
                        ' DateInterval.Weekday counts whole weeks between the 제조사 and 등록일 values,
                        ' so dates 15 days apart give 2, which is written as "2주".
                        L = DateDiff(DateInterval.Weekday, dt1, dt2)
                        GetColumnGrid().Rows(i).Cells("최초입고일").Value = Format(L, "##") & "주"

                    End If
                Case 5
                    GetColumnGrid().Rows(i).Cells("주차").Value = "장기"
                    GetColumnGrid().Rows(i).Cells("순서").Style.BackColor = Color.FromArgb(255, 192, 192)

                Case Else
                    GetColumnGrid().Rows(i).Cells("주차").Value = "NO"

            End Select
            ' Rows for another driver code get a grey 상점명 cell; for the current one, every row
            ' except 장기 rows is reset to white, so a 장기 row keeps its earlier colour.
            If Convert.ToString(GetColumnGrid().Rows(i).Cells("기사코드").Value).Trim <> AppGlobals.GlobalState.DatabaseName Then
                GetColumnGrid().Rows(i).Cells("상점명").Style.BackColor = Color.FromArgb(224, 224, 224)
            ElseIf i_주차_일수 <> 5 Then
                GetColumnGrid().Rows(i).Cells("상점명").Style.BackColor = Color.White
            End If
        Next
        통계보기size조정()
        GetColumnGrid().ResumeLayout()
        ' Clearing the selection leaves no row highlighted after the grid is rebuilt.
        If GetColumnGrid().SelectedCells.Count > 0 Then GetColumnGrid().ClearSelection()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub FLP_nd_검색_대표번호_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim txtBox1 As System.Windows.Forms.MaskedTextBox
        txtBox1 = FirstMaskedTextBox()
        ' The sender and event arguments are not used; the helper writes into the box fetched from
        ' the getter, and the box is then stored back through the setter.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(txtBox1, "00")
        SetFirstMaskedTextBox(txtBox1)

    End Sub
    Private Sub ApplySecondInputMask(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim txtBox1 As System.Windows.Forms.MaskedTextBox
        txtBox1 = SecondMaskedTextBox()
        ' This uses the same helper call as the first handler, but on the second masked box.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(txtBox1, "00")
        SetSecondMaskedTextBox(txtBox1)

    End Sub
End Class
End Namespace
