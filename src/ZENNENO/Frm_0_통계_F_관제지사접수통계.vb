' Builds a per-branch count of control-centre receptions for a chosen date range and shows it in a
' grid with a yellow totals row that can be exported to Excel. The search handler validates the
' two masked date boxes and turns them into range bounds through RecordLoader. It picks the source
' table from the start bound, runs one UNION ALL query and then totals the grid columns in code.
' The export buttons send whatever the grid currently shows, so a search should come first.
Imports System.Data.SqlClient
Namespace ZENNENO
Public Class Frm_0_통계_F_관제지사접수통계

    ''' <summary>
    ''' DA and DT are handed to GetDatatable on each search, and DT becomes the grid's DataSource
    ''' when the query succeeds.
    ''' </summary>
    Dim DT As DataTable
    Dim DA As SqlDataAdapter

    Dim DT_AS_List As DataTable
    Dim DA_AS_List As SqlDataAdapter

    Dim DT_장비담당 As DataTable
    Dim DA_장비담당 As SqlDataAdapter


    Private Sub btn_종료_Click(sender As Object, e As EventArgs) Handles btn_종료.Click
        Me.Close()
    End Sub

    Private Sub Frm_통계_F_관제지사접수통계_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' By default the range runs from the first of the current month to today.
        msk검색시작일자.Text = Format(Now, "yyyy-MM-01")
        msk검색종료일자.Text = Format(Now, "yyyy-MM-dd")
    End Sub

    Private Sub msk검색시작일자_Click(sender As Object, e As EventArgs) Handles msk검색시작일자.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(msk검색시작일자, "시작일자")
    End Sub

    Private Sub msk검색종료일자_Click(sender As Object, e As EventArgs) Handles msk검색종료일자.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(msk검색종료일자, "종료일자")
    End Sub

    Private Sub btn_종료3_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Btn_검색_Click(sender As Object, e As EventArgs) Handles Btn_검색.Click
        Dim conn1 As New SqlConnection
        Dim DIRPATH As String = ""
        Dim AC_PATH As String = ""
        Dim sSQL1 As String = ""
        Dim rs As SqlDataReader = Nothing

        Dim strFileName As String = ""
        Dim 조건1 As String = ""
        Dim 조건2 As String = ""

        Dim S_date1 As Date
        Dim sDate2 As Date

        If Not IsDate(Me.msk검색시작일자.Text) OrElse Not IsDate(Me.msk검색종료일자.Text) Then
            MsgBox("검색 일자를 확인하세요.")
            Exit Sub
        End If

        ' From here on a failing line is skipped and the next one runs, so an empty cell does not
        ' stop the handler.
        On Error Resume Next

        S_date1 = Me.msk검색시작일자.Text
        sDate2 = Me.msk검색종료일자.Text

        조건1 = S_date1
        조건2 = S_date1

        ' BuildSuffixedPair fills 조건1 and 조건2 from the two dates, overwriting the values assigned
        ' just above; the SQL below uses both as the inclusive lower and upper bounds on 접수일자.
        App.Configuration.RecordLoader.BuildSuffixedPair(S_date1, sDate2, 조건1, 조건2)

        Dim 제목1 As String
        제목1 = ""
        ' The 내역 table is queried only when the start bound equals the first of the current month
        ' followed by " 00:00:00", as with the default start date; any other start date reads the
        ' 통계 table.
        If (조건1 = (Format(Now, "yyyy-MM-01") & " 00:00:00")) = True Then
            제목1 = "내역"
        Else
            제목1 = "통계"
        End If

        sSQL1 = ""
        ' Each of the six inner SELECTs emits one row per matching record, with a 1 in exactly one
        ' of the four flag columns. Grouping by branch then turns the SUMs into counts. Rows from
        ' the 이관지사명 branches fall under T1.지사명 because a UNION takes its column names from the
        ' first SELECT. A transferred reception therefore counts for both the original and the
        ' receiving branch.
        sSQL1 = sSQL1 & " SELECT T1.지사명, SUM(T1.접수) AS 지사별_접수, SUM(T1.장매출) AS 지사별_장매출, "
        sSQL1 = sSQL1 & " SUM(T1.이관) AS 타사_이관건, SUM(T1.출동) AS 지사출동_건수 "
        sSQL1 = sSQL1 & " FROM ( "
        sSQL1 = sSQL1 & " SELECT A1.지사명, 1 AS 접수, 0 AS 장매출, 0 AS 이관, 0 AS 출동 FROM 관제접수_"
        sSQL1 = sSQL1 & 제목1 & " A1 "
        ' Single quotes in the login company code are doubled so the value stays inside its SQL
        ' string literal.
        sSQL1 = sSQL1 & " WHERE A1.업체코드 = '" & Replace(AppGlobals.GlobalState.LoginCompanyCode, "'", "''") & "'"
        sSQL1 = sSQL1 & " AND A1.접수일자 >= '" & 조건1 & "' AND A1.접수일자 <= '" & 조건2 & "'"
        sSQL1 = sSQL1 & " UNION ALL "
        sSQL1 = sSQL1 & " SELECT A2.이관지사명, 1 AS 접수, 0 AS 장매출, 0 AS 이관, 0 AS 출동 FROM 관제접수_"
        sSQL1 = sSQL1 & 제목1 & " A2 "
        sSQL1 = sSQL1 & " WHERE A2.이관지사명 <> '' AND A2.업체코드 = '" & Replace(AppGlobals.GlobalState.LoginCompanyCode, "'", "''") & "'"
        sSQL1 = sSQL1 & " AND A2.접수일자 >= '" & 조건1 & "' AND A2.접수일자 <= '" & 조건2 & "'"
        sSQL1 = sSQL1 & " UNION ALL "
        sSQL1 = sSQL1 & " SELECT A3.지사명, "
        sSQL1 = sSQL1 & " 0 AS 접수, 1 AS 장매출, 0 AS 이관, 0 AS 출동 "
        sSQL1 = sSQL1 & " FROM 관제접수_"
        sSQL1 = sSQL1 & 제목1 & " A3 WHERE A3.매출구분 = 'Y' "
        sSQL1 = sSQL1 & " AND A3.업체코드 = '" & Replace(AppGlobals.GlobalState.LoginCompanyCode, "'", "''") & "'"
        sSQL1 = sSQL1 & " AND A3.접수일자 >= '" & 조건1 & "' AND A3.접수일자 <= '" & 조건2 & "'"
        sSQL1 = sSQL1 & " UNION ALL "
        sSQL1 = sSQL1 & " SELECT A4.지사명, "
        sSQL1 = sSQL1 & " 0 AS 접수, 0 AS 장매출, "
        sSQL1 = sSQL1 & " 1 AS 이관, 0 AS 출동 "
        sSQL1 = sSQL1 & " FROM 관제접수_"
        sSQL1 = sSQL1 & 제목1 & " A4 WHERE A4.타사이관 = 'Y' "
        sSQL1 = sSQL1 & " AND A4.업체코드 = '" & Replace(AppGlobals.GlobalState.LoginCompanyCode, "'", "''") & "'"
        sSQL1 = sSQL1 & " AND A4.접수일자 >= '" & 조건1 & "' AND A4.접수일자 <= '" & 조건2 & "'"
        sSQL1 = sSQL1 & " UNION ALL "
        sSQL1 = sSQL1 & " SELECT A5.지사명, "
        sSQL1 = sSQL1 & " 0 AS 접수, 0 AS 장매출, "
        sSQL1 = sSQL1 & " 0 AS 이관, 1 AS 출동 "
        sSQL1 = sSQL1 & " FROM 관제접수_"
        sSQL1 = sSQL1 & 제목1 & " A5 WHERE A5.출동구분 = 'Y' "
        sSQL1 = sSQL1 & " AND A5.업체코드 = '" & Replace(AppGlobals.GlobalState.LoginCompanyCode, "'", "''") & "'"
        sSQL1 = sSQL1 & " AND A5.접수일자 >= '" & 조건1 & "' AND A5.접수일자 <= '" & 조건2 & "'"
        sSQL1 = sSQL1 & " UNION ALL "
        sSQL1 = sSQL1 & " SELECT A6.이관지사명, "
        sSQL1 = sSQL1 & " 0 AS 접수, 0 AS 장매출, "
        sSQL1 = sSQL1 & " 0 AS 이관, 1 AS 출동 "
        sSQL1 = sSQL1 & " FROM 관제접수_"
        sSQL1 = sSQL1 & 제목1 & " A6 WHERE A6.이관출동 = 'Y' "
        sSQL1 = sSQL1 & " AND A6.업체코드 = '" & Replace(AppGlobals.GlobalState.LoginCompanyCode, "'", "''") & "'"
        sSQL1 = sSQL1 & " AND A6.접수일자 >= '" & 조건1 & "' AND A6.접수일자 <= '" & 조건2 & "'"
        sSQL1 = sSQL1 & " ) T1 "
        sSQL1 = sSQL1 & " GROUP BY T1.지사명 "
        sSQL1 = sSQL1 & " ORDER BY T1.지사명 ASC "


        ' On failure the grid keeps its previous DataSource, and the steps below still run on that
        ' old content.
        If DataAccess2.ServerRegistry.Database.GetDatatable(sSQL1, DA, DT) = False Then
        Else
            DBG_통계보기.DataSource = DT
        End If

        If DBG_통계보기.RowCount <= 0 Then Exit Sub

        Dim 장기적치합 As Integer = 0
        Dim 타사이관합 As Integer = 0
        Dim 순차출동합 As Integer = 0
        Dim 기사별출동합 As Integer = 0

        ' The loop stops before the last grid row, because the lines below overwrite that row as
        ' the totals row. For example, branch rows (3,1,0,2) and (5,0,1,1) give totals 8, 1, 1, 3.
        ' Val returns 0 for a blank cell, and with Resume Next a null cell that throws is simply
        ' skipped.
        For i As Integer = 0 To DBG_통계보기.RowCount - 2
            장기적치합 = 장기적치합 + Val(DBG_통계보기.Rows(i).Cells(1).Value.ToString.Trim)
            타사이관합 = 타사이관합 + Val(DBG_통계보기.Rows(i).Cells(2).Value.ToString.Trim)
            순차출동합 = 순차출동합 + Val(DBG_통계보기.Rows(i).Cells(3).Value.ToString.Trim)
            기사별출동합 = 기사별출동합 + Val(DBG_통계보기.Rows(i).Cells(4).Value.ToString.Trim)
        Next

        ' The sums are written as formatted text into the last row, and its cells are painted
        ' yellow to mark it as totals.
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(0).Value = "합계"
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(0).Style.BackColor = Color.Yellow

        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(1).Value = Format(장기적치합, "#,##0")
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(1).Style.BackColor = Color.Yellow

        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(2).Value = Format(타사이관합, "#,##0")
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(2).Style.BackColor = Color.Yellow

        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(3).Value = Format(순차출동합, "#,##0")
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(3).Style.BackColor = Color.Yellow

        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(4).Value = Format(기사별출동합, "#,##0")
        DBG_통계보기.Rows(DBG_통계보기.RowCount - 1).Cells(4).Style.BackColor = Color.Yellow

        DBG_통계보기.Columns(0).Width = 200

        DBG_통계보기.Columns(1).DefaultCellStyle.Format = "#,##0"
        DBG_통계보기.Columns(2).DefaultCellStyle.Format = "#,##0"
        DBG_통계보기.Columns(3).DefaultCellStyle.Format = "#,##0"
        DBG_통계보기.Columns(4).DefaultCellStyle.Format = "#,##0"

        ' This applies the thousands format to every column, including column 0, repeating what
        ' the four lines above set.
        For i As Integer = 0 To DBG_통계보기.ColumnCount - 1
            DBG_통계보기.Columns(i).DefaultCellStyle.Format = "#,##0"
        Next


        ' DoEvents lets the grid repaint before the handler returns.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub Btn_일별엑셀전송_Click(sender As Object, e As EventArgs) Handles Btn_일별엑셀전송.Click

        ' The export writes the grid as it currently stands, totals row included, to a fixed base
        ' name under the application directory, so each export targets the same path.
        App.Configuration.RecordLoader.api_DataGridView_Excel_Export(DBG_통계보기, My.Application.Info.DirectoryPath & "\통계_지사별_결과자료", True)

    End Sub

    Private Sub btn_종료2_Click(sender As Object, e As EventArgs) Handles btn_종료2.Click
        Me.Close()
    End Sub

    Private Sub btn_엑셀전송_Click(sender As Object, e As EventArgs) Handles btn_엑셀전송.Click
        ' This does the same export as the 일별엑셀전송 button, with the same grid, path and flag.
        App.Configuration.RecordLoader.api_DataGridView_Excel_Export(DBG_통계보기, My.Application.Info.DirectoryPath & "\통계_지사별_결과자료", True)
    End Sub
End Class
End Namespace
