' Builds a filtered driver statistics view in DetailGrid from the rows of GetHistoryGrid2(), then
' appends one totals row. 기사_통계보기_선택_20241114 copies each source row whose driver-name cell
' contains the search text and recomputes the 배송비합계 cell for that row. It then formats and sizes
' columns, trims the grid to the copied rows and calls 기사통계합계표시. That routine sums the data rows,
' bands rows flagged for per-case aggregation by driver, and adds the totals row, so it must run
' only after the grid holds data rows alone. OnResetButtonClick clears the search box and rebuilds
' the whole view.
Imports System.IO.Ports
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security

Imports CefSharp
Imports CefSharp.WinForms

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용

    ''' <summary>
    ''' Rebuilds the view from scratch. Rows are copied cell by cell by column index, so DetailGrid
    ''' needs at least as many columns as the source grid. It also needs at least 92 columns,
    ''' because columns 86 to 91 are resized later.
    ''' </summary>
    Sub 기사_통계보기_선택_20241114()
        Dim i, k, nrow, ncol, snrow, scnt As Integer
        Dim irap, bfind As Boolean

        ' An empty source returns at once and leaves DetailGrid untouched, including any earlier
        ' data and totals row.
        If GetHistoryGrid2().RowCount > 0 Then

        Else
            Exit Sub
        End If

        ' Clearing first drops the previous data and totals row, so their values and cell styles
        ' are not carried into the new view.
        DetailGrid.RowCount = 0
        snrow = 0
        ncol = 0

        '구간별 집계..
        DetailGrid.RowCount = GetHistoryGrid2().RowCount + 1
        irap = False
        ' nrow is the next target row index while copying, and at the end it is the number of rows
        ' kept.
        nrow = 0


        ' Layout stays suspended across the copy, formatting and totals work, and is resumed only
        ' at the end of this method.
        DetailGrid.SuspendLayout()
        bfind = False
        For snrow = 0 To GetHistoryGrid2().RowCount - 1
            bfind = False
            ' With an empty or whitespace-only search box every row is kept. Otherwise the trimmed
            ' text must appear anywhere in the 거래처_기사명 cell, so a partial name matches every
            ' driver whose name contains it.
            If SearchTextBox.Text.Trim = "" Then
                bfind = True
            ElseIf SearchTextBox.Text.Trim <> "" Then
                If GetHistoryGrid2().Rows(snrow).Cells(c거래처_기사명).Value.ToString.IndexOf(SearchTextBox.Text.Trim) >= 0 Then
                    bfind = True
                Else
                    bfind = False
                End If
            Else
                bfind = True
            End If

            ' For a kept row, 배송비합계 is recomputed from the source row's values. The result is 현금매출
            ' minus 카드매출, 외상매출, VAT대상, 보험료, 퀵비용 and 포장비용. For example, 100,000 − 20,000 − 10,000 −
            ' 5,000 − 1,000 − 3,000 − 1,000 = 60,000. This overwrites the value the column loop
            ' copied.
            If bfind Then
                For ncol = 0 To GetHistoryGrid2().ColumnCount - 1
                    DetailGrid.Rows(nrow).Cells(ncol).Value = GetHistoryGrid2().Rows(snrow).Cells(ncol).Value
                Next ncol
                '건별 마감 금액 만 있는것,
                '건별 기사가 받는 금액 만 있는것
                DetailGrid.Rows(nrow).Cells(c거래처_배송비합계).Value = GetHistoryGrid2().Rows(snrow).Cells(c거래처_현금매출).Value - GetHistoryGrid2().Rows(snrow).Cells(c거래처_카드매출).Value - GetHistoryGrid2().Rows(snrow).Cells(c거래처_외상매출).Value - GetHistoryGrid2().Rows(snrow).Cells(c거래처_VAT대상).Value - GetHistoryGrid2().Rows(snrow).Cells(c거래처_보험료).Value - GetHistoryGrid2().Rows(snrow).Cells(c거래처_퀵비용).Value - GetHistoryGrid2().Rows(snrow).Cells(c거래처_포장비용).Value
                '아래에서 안하고 여기서 구한다...이 라인에서..
                nrow = nrow + 1
            End If

        Next snrow

        ' "#,##0" shows numbers with thousands separators and no decimals, so 1234567.8 displays
        ' as 1,234,568.
        DetailGrid.Columns(c거래처_현금매출).DefaultCellStyle.Format = "#,##0"
        DetailGrid.Columns(c거래처_배송지수량).DefaultCellStyle.Format = "#,##0"
        DetailGrid.Columns(c거래처_카드매출).DefaultCellStyle.Format = "#,##0"
        DetailGrid.Columns(c거래처_계산서매출).DefaultCellStyle.Format = "#,##0"
        DetailGrid.Columns(c거래처_포장비용).DefaultCellStyle.Format = "#,##0"
        DetailGrid.Columns(c거래처_퀵비용).DefaultCellStyle.Format = "#,##0"
        DetailGrid.Columns(c거래처_보험료).DefaultCellStyle.Format = "#,##0"
        DetailGrid.Columns(c거래처_마감금액).DefaultCellStyle.Format = "#,##0"
        DetailGrid.Columns(c거래처_마감남은금액).DefaultCellStyle.Format = "#,##0"
        DetailGrid.Columns(c거래처_매출입금).DefaultCellStyle.Format = "#,##0"


        ' Columns 86 to 91 are addressed by fixed position rather than named index, so inserting
        ' or removing a column before them changes which columns get the width of 60.
        DetailGrid.Columns(86).Width = 60
        DetailGrid.Columns(87).Width = 60
        DetailGrid.Columns(88).Width = 60
        DetailGrid.Columns(89).Width = 60
        DetailGrid.Columns(90).Width = 60
        DetailGrid.Columns(91).Width = 60

        ' The column keeps its values; it is only hidden from display.
        DetailGrid.Columns(c기사통계_마감전송금액).Visible = False


        ' The grid was sized to the source rows plus one; this cuts it back to the rows actually
        ' copied. The totals routine sums every row, so it must see data rows only. With no match
        ' nrow is 0, and the totals row that follows holds zeros.
        DetailGrid.RowCount = nrow

        '기사통계 합계 표시..
        기사통계합계표시()

        ' Removes any current selection so no row appears highlighted after the rebuild.
        DetailGrid.ClearSelection()

        DetailGrid.ResumeLayout()

    End Sub


    ''' <summary>
    ''' Sums every DetailGrid row and expects the grid to hold only data rows, as its caller leaves
    ''' it. Totals are 64-bit, so large column sums do not overflow Integer.
    ''' </summary>
    Sub 기사통계합계표시()
        Dim i, scnt As Integer
        Dim stot_마감금액, stot_마감남은금액 As Int64
        Dim stot_현금, stot_카드, stot_외상 As Int64
        Dim stot_수수료, stot_상하차비, stot_기타비용, stot_건별수수료, stot_주유, stot_도로통행료, stot_퀵비용, stot_포장비용 As Int64
        Dim stot_배송지수량, stot_배송비합계, stot_VAT대상, stot_총지급액 As Int64
        Dim stot_계산서 As Long
        Dim stot_매출입금 As Long

        stot_마감금액 = 0
        stot_마감남은금액 = 0
        stot_수수료 = 0
        stot_상하차비 = 0
        stot_기타비용 = 0
        stot_건별수수료 = 0
        stot_주유 = 0
        stot_도로통행료 = 0
        stot_퀵비용 = 0
        stot_포장비용 = 0
        stot_배송지수량 = 0
        stot_배송비합계 = 0
        stot_VAT대상 = 0
        stot_총지급액 = 0
        stot_계산서 = 0
        stot_매출입금 = 0
        stot_현금 = 0
        stot_카드 = 0
        stot_외상 = 0

        ' tNo carries 마감금액 so that an empty (Nothing) cell counts as 0.
        Dim tNo As Int64
        Dim old기사명 As String = ""
        ' 음양 flips sign each time the driver changes; starting at -1 makes the first driver get
        ' Lake_1. For example, YES rows with column 11 values A, A, B, A are coloured Lake_1,
        ' Lake_1, Lake_2, Lake_1.
        Dim 음양 As Integer = -1
        Dim Lake_1 As Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Dim Lake_2 As Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(168, Byte), Integer))
        Dim backnowcolor As Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        For i = 0 To DetailGrid.RowCount - 1

            stot_배송지수량 = stot_배송지수량 + DetailGrid.Rows(i).Cells(c거래처_배송지수량).Value
            stot_현금 = stot_현금 + DetailGrid.Rows(i).Cells(c거래처_현금매출).Value
            stot_카드 = stot_카드 + DetailGrid.Rows(i).Cells(c거래처_카드매출).Value
            stot_외상 = stot_외상 + DetailGrid.Rows(i).Cells(c거래처_외상매출).Value
            stot_계산서 = stot_계산서 + DetailGrid.Rows(i).Cells(c거래처_계산서매출).Value
            stot_배송비합계 = stot_배송비합계 + DetailGrid.Rows(i).Cells(c거래처_배송비합계).Value
            stot_VAT대상 = stot_VAT대상 + DetailGrid.Rows(i).Cells(c거래처_VAT대상).Value
            stot_총지급액 = stot_총지급액 + DetailGrid.Rows(i).Cells(c거래처_총지급액).Value
            stot_마감남은금액 = stot_마감남은금액 + DetailGrid.Rows(i).Cells(c거래처_마감남은금액).Value
            stot_수수료 = stot_수수료 + DetailGrid.Rows(i).Cells(c거래처_수수료).Value
            stot_상하차비 = stot_상하차비 + DetailGrid.Rows(i).Cells(c거래처_상하차비).Value
            stot_기타비용 = stot_기타비용 + DetailGrid.Rows(i).Cells(c거래처_기타비용).Value
            stot_건별수수료 = stot_건별수수료 + DetailGrid.Rows(i).Cells(c거래처_건별수수료).Value
            stot_매출입금 = stot_매출입금 + DetailGrid.Rows(i).Cells(c거래처_매출입금).Value
            stot_주유 = stot_주유 + DetailGrid.Rows(i).Cells(c거래처_주유).Value
            stot_도로통행료 = stot_도로통행료 + DetailGrid.Rows(i).Cells(c거래처_도로통행료).Value
            stot_퀵비용 = stot_퀵비용 + DetailGrid.Rows(i).Cells(c거래처_퀵비용).Value
            stot_포장비용 = stot_포장비용 + DetailGrid.Rows(i).Cells(c거래처_포장비용).Value

            tNo = 0
            ' 마감금액 is the only column checked for Nothing before adding; the other columns are
            ' added as stored.
            If DetailGrid.Rows(i).Cells(c거래처_마감금액).Value Is Nothing Then
                tNo = 0
            Else
                tNo = DetailGrid.Rows(i).Cells(c거래처_마감금액).Value
            End If
            stot_마감금액 = stot_마감금액 + tNo

            ' Banding applies only to rows whose 건별집계여부 is "YES". Other rows keep their style and
            ' do not update old기사명, so a change is detected against the last YES row. Column 11 is
            ' compared by fixed position.
            If DetailGrid.Rows(i).Cells(c기사통계_건별집계여부).Value.ToString = "YES" Then
                If DetailGrid.Rows(i).Cells(11).Value.ToString <> old기사명 Then
                    old기사명 = DetailGrid.Rows(i).Cells(11).Value.ToString
                    음양 = 음양 * -1
                    If 음양 > 0 Then
                        backnowcolor = Lake_1
                    Else
                        backnowcolor = Lake_2
                    End If
                End If
                DetailGrid.Rows(i).Cells(c거래처_배송지수량).Style.BackColor = backnowcolor
                DetailGrid.Rows(i).Cells(c거래처_배송비합계).Style.BackColor = backnowcolor
                DetailGrid.Rows(i).Cells(c거래처_총지급액).Style.BackColor = backnowcolor
                DetailGrid.Rows(i).Cells(c거래처_매출입금).Style.BackColor = backnowcolor
                DetailGrid.Rows(i).Cells(c거래처_마감금액).Style.BackColor = backnowcolor
                DetailGrid.Rows(i).Cells(c거래처_마감남은금액).Style.BackColor = backnowcolor
                DetailGrid.Rows(i).Cells(4).Style.BackColor = backnowcolor
                DetailGrid.Rows(i).Cells(5).Style.BackColor = backnowcolor
            End If

            ' Every data row gets these two fixed colours, whether or not it is flagged YES.
            DetailGrid.Rows(i).Cells(c기사통계_누적금액정산).Style.BackColor = Color.FromArgb(255, 192, 192)
            DetailGrid.Rows(i).Cells(c기사통계_정산뒤금액).Style.BackColor = Color.FromArgb(192, 255, 255)
        Next i

        '합계 행은 추가해서....
        DetailGrid.RowCount = DetailGrid.RowCount + 1
        ' scnt is the index of the single row just appended for the totals.
        scnt = DetailGrid.RowCount - 1

        ' Every cell is first set to an empty string, so columns without a total show nothing.
        ' Column 0 then receives the label.
        For i = 0 To DetailGrid.ColumnCount - 1
            DetailGrid.Rows(scnt).Cells(i).Value = ""
        Next i
        DetailGrid.Rows(scnt).Cells(0).Value = "합  계"
        DetailGrid.Rows(scnt).Cells(c거래처_배송지수량).Value = stot_배송지수량
        DetailGrid.Rows(scnt).Cells(c거래처_현금매출).Value = stot_현금
        DetailGrid.Rows(scnt).Cells(c거래처_카드매출).Value = stot_카드
        DetailGrid.Rows(scnt).Cells(c거래처_외상매출).Value = stot_외상
        DetailGrid.Rows(scnt).Cells(c거래처_계산서매출).Value = stot_계산서
        DetailGrid.Rows(scnt).Cells(c거래처_배송비합계).Value = stot_배송비합계
        DetailGrid.Rows(scnt).Cells(c거래처_VAT대상).Value = stot_VAT대상
        DetailGrid.Rows(scnt).Cells(c거래처_총지급액).Value = stot_총지급액
        DetailGrid.Rows(scnt).Cells(c거래처_마감금액).Value = stot_마감금액
        DetailGrid.Rows(scnt).Cells(c거래처_마감남은금액).Value = stot_마감남은금액
        DetailGrid.Rows(scnt).Cells(c거래처_매출입금).Value = stot_매출입금
        DetailGrid.Rows(scnt).Cells(c거래처_수수료).Value = stot_수수료
        DetailGrid.Rows(scnt).Cells(c거래처_상하차비).Value = stot_상하차비
        DetailGrid.Rows(scnt).Cells(c거래처_기타비용).Value = stot_기타비용
        DetailGrid.Rows(scnt).Cells(c거래처_건별수수료).Value = stot_건별수수료
        DetailGrid.Rows(scnt).Cells(c거래처_주유).Value = stot_주유
        DetailGrid.Rows(scnt).Cells(c거래처_도로통행료).Value = stot_도로통행료
        DetailGrid.Rows(scnt).Cells(c거래처_퀵비용).Value = stot_퀵비용
        DetailGrid.Rows(scnt).Cells(c거래처_포장비용).Value = stot_포장비용

        ' Totals cells get a fixed background colour; 배송지수량 and 마감남은금액 each use their own distinct
        ' colour.
        DetailGrid.Rows(scnt).Cells(0).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_배송지수량).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_현금매출).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_카드매출).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_외상매출).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_계산서매출).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_배송비합계).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_VAT대상).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_총지급액).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_마감금액).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_마감남은금액).Style.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_매출입금).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_수수료).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_상하차비).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_기타비용).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_건별수수료).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_주유).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_도로통행료).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_퀵비용).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DetailGrid.Rows(scnt).Cells(c거래처_포장비용).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ' Column 11, the value compared for driver banding, is widened on every rebuild.
        DetailGrid.Columns(11).Width = 140
    End Sub


    ''' <summary>
    ''' Emptying the search box lets every source row pass the filter, so the rebuild shows all rows
    ''' with fresh totals. If the source grid is empty, the previous view stays as it was.
    ''' </summary>
    Private Sub OnResetButtonClick(sender As Object, e As EventArgs)
        SearchTextBox.Text = ""
        기사_통계보기_선택_20241114()
    End Sub


End Class
End Namespace
