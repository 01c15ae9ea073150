' Windows form that counts 2D receipts in the Accept table by deletion time over a chosen date
' range, shows the counts in a grid with a yellow total row, and offers Excel export and close
' buttons. On load both date boxes are set to today, and clicking either box opens a date picker.
' A search validates the two dates and turns them into boundary strings through BuildSuffixedPair.
' It then runs one grouped query, binds the result to the grid and writes totals into the grid's
' last row. The export handlers read whatever the grid currently shows, so a search should run
' first.
Imports System.Data.SqlClient

Namespace ZENNENO
Public Class Frm_0_통계_F1_소속별접수통계
    ''' <summary>
    ''' Adapter and table handed to GetDatatable on each search; the table is then bound to
    ''' DBG_통계보기, so it holds the last result that loaded successfully.
    ''' </summary>
    Dim DT_통계명세출력 As DataTable
    Dim DA_통계명세출력 As SqlDataAdapter
    Dim DT_통계데이터출력 As DataTable
    Dim DA_통계데이터출력 As SqlDataAdapter
    Dim DT_통계명세출력2 As DataTable
    Dim DA_통계명세출력2 As SqlDataAdapter


    Private Sub Frm_0_기사통계_통계데이터_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both ends default to today, so a search right after opening covers just the current day.
        msk검색시작일자.Text = Format(Now, "yyyy-MM-dd")
        msk검색종료일자.Text = Format(Now, "yyyy-MM-dd")

    End Sub

    '-------------------------------------------------------------------------------------------------------------
    ' [ 입력 조건 선언 ] - Start
    '-------------------------------------------------------------------------------------------------------------
    ' - 일자 선택
    Private Sub msk검색시작일자_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msk검색시작일자.Click
        Call DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(msk검색시작일자, "")
    End Sub

    Private Sub msk검색종료일자_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msk검색종료일자.Click
        Call DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(msk검색종료일자, "")
    End Sub

    Private Sub btn_종료_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_종료.Click
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------------------------------------
    ' [ 조건 선언 ] - End
    '-------------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------
    ' [ 조회 ] - Start
    '-------------------------------------------------------------------------------------------
    Private Sub Btn_검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_검색.Click
        Dim strSQL As String = ""
        Dim strSQL2 As String
        Dim strMSG As String = ""
        Dim strMSG2 As String = ""
        Dim cn As New SqlConnection
        Dim DR As SqlDataReader = Nothing
        Dim 최근시작연도 As String = ""
        Dim 최근종료연도 As String = ""
        Dim dtp검색시작일자 As DateTime
        Dim dtp검색종료일자 As DateTime
        Dim msg As String = ""

        ' This check runs before error trapping starts, so bad text gives a message and stops
        ' instead of being carried silently into the query.
        If Not IsDate(Me.msk검색시작일자.Text) OrElse Not IsDate(Me.msk검색종료일자.Text) Then
            MsgBox("검색 일자를 확인하세요.")
            Exit Sub
        End If

        ' [ Error 처리 루틴 ] 
        On Error Resume Next

        '---------------------------------------------------------------------------------------
        ' [ 검색기간 ] 
        '---------------------------------------------------------------------------------------
        dtp검색시작일자 = msk검색시작일자.Text
        ' Both texts already passed IsDate, so these implicit conversions from text succeed.
        dtp검색종료일자 = msk검색종료일자.Text

        최근시작연도 = dtp검색시작일자
        최근종료연도 = dtp검색시작일자

        ' Both strings start as the start date and are then passed with the two dates to
        ' BuildSuffixedPair; the query uses them afterwards as the inclusive DELETE_DATE bounds.
        Call App.Configuration.RecordLoader.BuildSuffixedPair(dtp검색시작일자, dtp검색종료일자, 최근시작연도, 최근종료연도)

        Dim answer As String = ""
        ' The single-day case is recognised by exact text: only a start string equal to today's
        ' yyyy-MM-dd followed by " 00:00:00" gives 당일, and any other day or text form gives 기간.
        If 최근시작연도 = Format(Now, "yyyy-MM-dd") & " 00:00:00" Then
            answer = "당일"
        Else
            answer = "기간"
        End If

        '---------------------------------------------------------------------------------------
        '[데이터 추출]
        '---------------------------------------------------------------------------------------

        '[문 자 열]
        strSQL = ""
        strSQL &= " SELECT "
        ' When 최근시작연도 is today at midnight, rows are bucketed by deletion hour. Hours 9–17 become
        ' '소속8'. Hours 18–23 and 0–8 become '소속3'. Any other start date puts every row under 'd'.
        strSQL2 = ""
        ' The same text test is repeated inside SQL, so the server picks the hourly branch under
        ' exactly the condition used for answer above. The CASE is kept in strSQL2 because the
        ' GROUP BY must repeat the expression itself, since SQL Server does not accept the LvName
        ' alias there.
        strSQL2 &= " CASE WHEN '" & 최근시작연도 & "' = '" & Format(Now, "yyyy-MM-dd") & " 00:00:00' THEN "
        strSQL2 &= " (CASE WHEN DATEPART(hh, xi.삭제시각) >= 9 AND DATEPART(hh, xi.삭제시각) < 18  THEN '소속8'  "
        strSQL2 &= " WHEN DATEPART(hh, xi.삭제시각) >= 18 OR DATEPART(hh, xi.삭제시각) < 9  THEN '소속3'  "
        strSQL2 &= " END) "
        strSQL2 &= " Else 'd' "
        strSQL2 &= " End "
        strSQL &= strSQL2 & " AS LvName "
        ' Result has two columns: the label LvName and cnt_order, the number of non-null
        ' order_number values in that group.
        strSQL &= " ,COUNT(order_number) AS cnt_order "
        strSQL &= " FROM "
        strSQL &= " ( "
        strSQL &= " SELECT receipt_number   , "
        strSQL &= "        order_number     , "
        strSQL &= "        광주병원		   , "
        strSQL &= "        대전병원		   , "
        strSQL &= "        의료기관_F       , "
        strSQL &= "        제작             , "
        strSQL &= "        타병원의뢰       , "
        strSQL &= "        실사료           , "
        strSQL &= "        도면             , "
        strSQL &= "        의뢰단순변심     , "
        strSQL &= "        실사1_수정요청   , "
        strSQL &= "        실사2_수정요청   , "
        strSQL &= "        실사3_수정요청   , "
        strSQL &= "        전송1_수정요청   , "
        strSQL &= "        전송2_수정요청   , "
        strSQL &= "        전송3_수정요청   , "
        strSQL &= "        재제작           , "
        strSQL &= "        재촬영           , "
        strSQL &= "        SMS_발송         , "
        strSQL &= "        판독의뢰         , "
        strSQL &= "        test실사         , "
        strSQL &= "		   DELETE_DATE as 삭제시각  , "
        strSQL &= "		   DELETE_DATE as 삭제시각2   "
        ' The derived table xi exposes DELETE_DATE as 삭제시각 so the outer CASE and ORDER BY can
        ' refer to it. Only 2D rows whose DELETE_DATE lies between the two boundary strings, both
        ' ends included, are counted.
        strSQL &= "   FROM Accept "
        strSQL &= "  WHERE MODALITY = '2D' "
        strSQL &= "    AND DELETE_DATE >= '" & 최근시작연도 & "' "
        strSQL &= "    AND DELETE_DATE <= '" & 최근종료연도 & "' "
        strSQL &= ") as xi"
        ' Grouping is by the department label, so each department is one row, the one with the
        ' newest deletion first.
        strSQL &= " GROUP BY " & strSQL2
        strSQL &= " ORDER BY MAX(xi.삭제시각) DESC "

        ' When GetDatatable returns False the grid keeps its previous data source, so the row
        ' check below sees the old rows.
        If DataAccess2.ServerRegistry.Database.GetDatatable(strSQL, DA_통계명세출력, DT_통계명세출력) = False Then
        Else
            Me.DBG_통계보기.DataSource = DT_통계명세출력
        End If

        ' With no rows there is no row to turn into a total, so the handler stops here.
        If Me.DBG_통계보기.RowCount <= 0 Then
            Exit Sub
        End If

        '-----------------------------------------------------------------------------------------------------------
        ' [ 조회 - End ] 
        '-----------------------------------------------------------------------------------------------------------
        '* 합계 행 추가 및 색설정 
        '-----------------------------------------------------------------------------------------------------------
        Dim iSUM_01 As Integer = 0   '- 금월 건수
        Dim iSUM_02 As Integer = 0   '- 금년 월평균 건수
        Dim iSUM_03 As Integer = 0   '- 금년 총건수 
        Dim iSUM_04 As Integer = 0   '- 전년 월평균 건수
        Dim i As Integer = 0

        ' Every row except the last is summed, and the last grid row is then overwritten as the
        ' total row. With three rows, rows 0 and 1 are added up and row 2 becomes 합 계. Val reads
        ' the leading number of each trimmed cell text and yields 0 for text with none.
        For i = 0 To DBG_통계보기.RowCount - 2
            iSUM_01 = iSUM_01 + Val(DBG_통계보기.Rows(i).Cells(1).Value.ToString.Trim)
            iSUM_02 = iSUM_02 + Val(DBG_통계보기.Rows(i).Cells(2).Value.ToString.Trim)
            iSUM_03 = iSUM_03 + Val(DBG_통계보기.Rows(i).Cells(3).Value.ToString.Trim)
            iSUM_04 = iSUM_04 + Val(DBG_통계보기.Rows(i).Cells(4).Value.ToString.Trim)
        Next i

        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(0).Value = "합 계"
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(0).Style.BackColor = Color.Yellow

        ' Format with "#,###" adds thousands separators, so a sum of 1234 shows as 1,234.
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(1).Value = Format(iSUM_01, "#,###")
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(1).Style.BackColor = Color.Yellow

        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(2).Value = Format(iSUM_02, "#,###")
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(2).Style.BackColor = Color.Yellow

        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(3).Value = Format(iSUM_03, "#,###")
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(3).Style.BackColor = Color.Yellow

        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(4).Value = Format(iSUM_04, "#,###")
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(4).Style.BackColor = Color.Yellow

        DBG_통계보기.Columns(0).Width = 200
        DBG_통계보기.Columns(1).DefaultCellStyle.Format = "#,0"
        DBG_통계보기.Columns(2).DefaultCellStyle.Format = "#,0"
        DBG_통계보기.Columns(3).DefaultCellStyle.Format = "#,0"
        DBG_통계보기.Columns(4).DefaultCellStyle.Format = "#,0"

        Dim k As Integer
        ' Applies "#,0" to every column, so numeric cells show 1234 as 1,234 and zero as 0; text
        ' cells such as the labels are unaffected.
        For k = 0 To DBG_통계보기.ColumnCount - 1
            DBG_통계보기.Columns(k).DefaultCellStyle.Format = "#,0"
        Next


        ' Lets pending window messages run so the grid repaints with the totals before the handler
        ' returns.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    '-------------------------------------------------------------------------------------------
    ' [ 조회 ] - End
    '-------------------------------------------------------------------------------------------


    Private Sub Btn_일별엑셀전송_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_일별엑셀전송.Click
        ' Exports the grid as currently shown, total row included, passing the application folder
        ' as the path argument.
        Call App.Configuration.RecordLoader.xlsExport(Me.DBG_통계보기, My.Application.Info.DirectoryPath & "", True)
    End Sub

    Private Sub btn_종료2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Second close button, wired through its Handles clause; same effect as btn_종료.
    ''' </summary>
    Private Sub btn_종료2_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_종료2.Click
        Me.Close()
    End Sub

    Private Sub Btn_일별엑셀전송_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_엑셀전송.Click
        ' Second export button making the same call as Btn_일별엑셀전송_Click, so both export the same
        ' grid.
        Call App.Configuration.RecordLoader.xlsExport(Me.DBG_통계보기, My.Application.Info.DirectoryPath & "", True)
    End Sub
End Class
End Namespace
