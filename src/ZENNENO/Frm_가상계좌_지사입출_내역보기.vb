' Shows a date-ranged list of deposit records from vi_가출금 in one grid, next to a grid of branch
' rows from vi_가지사. On load, both date boxes are set to the first ten characters of the current
' timestamp. The branch grid is filled, then the records are loaded without any filter. Clicking a
' branch row takes the text before the first "<br>" in its single cell and reloads the records
' filtered on A대리점명 with that text. The search button reloads without a filter, and the export
' button passes the record grid to ExportExcelFile with an excel.txt path in the application
' directory.
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2
Imports DatePicking
Imports ScriptTools

Namespace ZENNENO
Public Class Frm_가상계좌_지사입출_내역보기

    Private Data_내역 As DataTable
    Private Adapter_내역 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' This pair is handed to GetDatatable on every call of 내용보기, and the table then becomes
    ''' DBG_입출내역's data source.
    ''' </summary>
    Private Data_입출내역 As DataTable
    Private Adapter_입출내역 As SqlClient.SqlDataAdapter

    Private Data_지사내역 As DataTable
    Private Adapter_지사내역 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' An empty S_대리점명 means no A대리점명 filter, and any single quote in it is doubled before being
    ''' joined into the SQL.
    ''' </summary>
    Sub 내용보기(ByVal S_대리점명 As String)
        ' Any failing step, such as a missing column, is skipped and the next statement still runs.
        On Error Resume Next

        ' If the masked text is not a valid date, the user is told and no query runs.
        If Not IsDate(msk시작일자.Text) OrElse Not IsDate(msk종료일자.Text) Then
            MessageBox.Show("날짜를 올바르게 입력하세요.")
            Exit Sub
        End If
        Dim dt_시작일 As Date = CType(msk시작일자.Text, DateTime)
        Dim dt_종료일 As Date = CType(msk종료일자.Text, DateTime)

        Dim sql As String
        ' Both bounds are seeded with the start date and given to BuildSuffixedPair with both
        ' dates, and whatever they hold afterwards forms the BETWEEN range on A접수.
        Dim start As Object = dt_시작일
        Dim stop_ As Object = dt_시작일
        RecordLoader.BuildSuffixedPair(dt_시작일, dt_종료일, start, stop_)

        ' 순번 counts ascending by A접수 while the final ORDER BY is descending, so three rows show 3,
        ' 2, 1 from top to bottom.
        sql = " SELECT row_number() over(order by A접수) AS [순번], "
        ' 청구액 is 연결실패 when AISP처리 is '2', otherwise 청구금액 plus 수수료 with a null fee taken as 0, so
        ' 10000 with a null fee gives 10000.
        sql &= vbCrLf & " A접수  + '<BR>' +  A입력 AS '입력일시' , " & _
            vbCrLf & " A결과 AS '입금방법' , " & _
            vbCrLf & " A대리점명 AS '대리점명' , " & _
            vbCrLf & " A입금은행 AS '입금은행' , " & _
            vbCrLf & " 입금계좌 AS [입금계좌] , " & _
            vbCrLf & " A금액 AS '입금금액' , " & _
            " A수수료 AS '수수료' , A청구금액 AS '금액' , " & _
            " Case AISP처리  when '2' then '연결실패' else A청구금액 + isnull(A수수료, 0) End as '청구액' " & _
            " , A사번 + ':' + A사용자명 + '<br>' + A입력 as 사번_사용자명"
        sql &= vbCrLf & " FROM vi_가출금 " & ReportBuilder.ItemName & " "
        sql &= vbCrLf & " WHERE A접수 BETWEEN '" & start & "' AND '" & stop_ & "'"
        If S_대리점명 <> "" Then
            sql &= " AND A대리점명 = '" & S_대리점명.Replace("'", "''") & "' "
        End If
        sql &= vbCrLf & " ORDER BY A접수 DESC "

        ' On a False result the grid keeps its previous data and none of the column setup below
        ' runs.
        If ServerRegistry.Server01.GetDatatable(sql, Adapter_입출내역, Data_입출내역) = False Then Exit Sub

        ' The columns below are looked up by the SQL aliases, so renaming an alias makes those
        ' lines fail without notice.
        DBG_입출내역.DataSource = Data_입출내역

        '-------------------------------------------------------------------------------''
        ' DataGrid 설정
        '-------------------------------------------------------------------------------''

        DBG_입출내역.Columns("금액").DefaultCellStyle.Format = "#,###,###"
        DBG_입출내역.Columns("수수료").DefaultCellStyle.Format = "#,###,###"
        DBG_입출내역.Columns("청구액").DefaultCellStyle.Format = "#,###,###"

        DBG_입출내역.Columns("입금금액").Width = 60
        DBG_입출내역.Columns("금액").Width = 60
        DBG_입출내역.Columns("청구액").Width = 80

        DBG_입출내역.Columns("금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DBG_입출내역.Columns("수수료").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DBG_입출내역.Columns("청구액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DBG_입출내역.ClearSelection()
    End Sub

    Sub 지사대리점보기()
        On Error Resume Next

        Dim sql As String
        sql = " SELECT  "
        ' The click handler splits this value on "<br>" and keeps the first part, so 'A<br>12'
        ' filters on 'A'.
        sql &= vbCrLf & " A지사명  + '<br>' +  Aidx as '번호' "
        sql &= vbCrLf & "FROM vi_가지사  " & ReportBuilder.ItemName & " "
        sql &= vbCrLf & "ORDER BY Aidx"

        If ServerRegistry.Server01.GetDatatable(sql, Adapter_지사내역, Data_지사내역) = False Then Exit Sub

        DBG_지사내역.DataSource = Data_지사내역

        ' Index 0 is the only column the query returns.
        DBG_지사내역.Columns(0).Width = 230
        DBG_지사내역.ClearSelection()
    End Sub

    Private Sub msk시작일자_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk시작일자.Click
        Call DatePickerHelper.PickDateIntoMaskedBox(msk시작일자, "0")
    End Sub

    Private Sub msk종료일자_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk종료일자.Click
        Call DatePickerHelper.PickDateIntoMaskedBox(msk종료일자, "0")
    End Sub

    Private Sub Frm_가상계좌_지사입출_내역보기_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim S_일자 As String = Helpers.FormatCurrentTimestamp().Substring(0, 10)
        msk시작일자.Text = S_일자
        msk종료일자.Text = S_일자
        Call 지사대리점보기()
        Call 내용보기("")
    End Sub

    Private Sub btn통계보기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn통계보기.Click
        Call 내용보기("")
    End Sub

    Private Sub DBG_지사내역_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_지사내역.CellContentClick

    End Sub

    Private Sub DBG_지사내역_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DBG_지사내역.CellMouseUp

        ' A negative RowIndex comes from the header row, which has no branch value.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim S_대리점번호 As String = DBG_지사내역.Rows(e.RowIndex).Cells(0).Value.ToString.Split(New String() {"<br>"}, StringSplitOptions.None)(0).Trim

        If S_대리점번호 <> "" Then
            Call 내용보기(S_대리점번호)
        End If

    End Sub

    Private Sub btn_엑셀전송_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_엑셀전송.Click
        RecordLoader.ExportExcelFile(DBG_입출내역, My.Application.Info.DirectoryPath & "\excel.txt", True)
    End Sub
End Class
End Namespace
