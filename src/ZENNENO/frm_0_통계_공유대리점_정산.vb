' Builds a settlement summary for agencies whose 출고처그룹 is '공유', over the date range typed into the
' two masked boxes. Loading the form, picking either date or pressing the view button each rerun
' 기사통계. That method first loads the agency list into a helper grid. It then runs one query per
' agency and copies that query's first result row into the summary grid. The summary grid gets one
' row per agency plus a final 합계 row of column totals, so the agency list must be loaded before
' the per-agency loop indexes it.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2
Imports DatePicking
Namespace ZENNENO
Public Class frm_0_통계_공유대리점_정산
    ''' <summary>
    ''' Per-agency result table and its adapter, refilled by GetDatatable on every loop pass and
    ''' shown through dbg대리점_원본; only its first row is read.
    ''' </summary>
    Private 해당대리점정산Table As DataTable
    Private 해당대리점정산DataAdapter As SqlDataAdapter

    ''' <summary>
    ''' Agency list for the current range, bound to dbg해당대리점명, whose rows set both the summary row
    ''' count and the per-agency loop.
    ''' </summary>
    Private 대리점정산Table As DataTable
    Private 대리점정산DataAdapter As SqlDataAdapter

    Private Sub 대리점별통계_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both ends start at today, so the first view covers a single day; this format must be one
        ' the Date conversion in 기사통계 can parse back.
        msk시작일자.Text = Format(Now, 날짜형식5)
        msk종료일자.Text = Format(Now, 날짜형식5)
        Call 기사통계()
    End Sub


    Private Sub msk시작일자_Click(sender As Object, e As EventArgs) Handles msk시작일자.Click
        ' The summary is recomputed right after the pick, so the figures follow the newly chosen
        ' range without pressing the view button.
        Call DatePickerHelper.PickDateIntoMaskedBox(msk시작일자, "")
        Call 기사통계()
    End Sub

    Private Sub msk종료일자_Click(sender As Object, e As EventArgs) Handles msk종료일자.Click
        Call DatePickerHelper.PickDateIntoMaskedBox(msk종료일자, "")
        Call 기사통계()
    End Sub

    Private Sub btn종료_Click(sender As Object, e As EventArgs) Handles btn종료.Click
        Me.Close()
    End Sub

    Private Sub btn통계보기_Click(sender As Object, e As EventArgs) Handles btn통계보기.Click
        Call 기사통계()
    End Sub

    Private Sub dbg대리점별통계_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg대리점별통계.CellContentClick

    End Sub

    Private Sub dbg대리점_원본_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg대리점_원본.CellContentClick

    End Sub
    Public Sub 기사통계()


        ' Implicit String-to-Date conversion throws InvalidCastException when the masked text is
        ' not a valid date, stopping the refresh before any grid change.
        Dim Date1AsDate As Date = msk시작일자.Text
        Dim Date2AsDate As Date = msk종료일자.Text
        ' Clearing first means a failed query leaves an empty summary rather than figures from the
        ' previous range.
        dbg대리점별통계.RowCount = 0

        Dim str쿼리문 As String
        Dim intRowAffected As Integer = 0
        Dim i As Integer = 0
        Dim str시작일시 As Object = Date1AsDate
        Dim str종료일시 As Object = Date1AsDate
        ' Both bounds are seeded with the start date and then passed with the two dates to
        ' BuildSuffixedPair; the values they hold afterwards are spliced into every date condition
        ' below.
        Call RecordLoader.BuildSuffixedPair(Date1AsDate, Date2AsDate, str시작일시, str종료일시)

        str쿼리문 = " SELECT " & vbCrLf
        str쿼리문 = str쿼리문 & "          대리점아이디 as 대리점명"
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & "" & GlobalState.DatabaseName & "" & GlobalState.DatabaseName & ""
        str쿼리문 = str쿼리문 & ("" & str시작일시 & "" & str종료일시 & "")
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & "" & GlobalState.DatabaseName & "" & GlobalState.DatabaseName & ""
        str쿼리문 = str쿼리문 & ("" & str시작일시 & "" & str종료일시 & "")
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & "" & GlobalState.DatabaseName & "" & GlobalState.DatabaseName & ""
        str쿼리문 = str쿼리문 & ("" & str시작일시 & "" & str종료일시 & "")
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & "" & GlobalState.DatabaseName & "" & GlobalState.DatabaseName & ""
        str쿼리문 = str쿼리문 & ("" & str시작일시 & "" & str종료일시 & "")
        str쿼리문 = str쿼리문 & ""
        str쿼리문 = str쿼리문 & " FROM " & GlobalState.DatabaseName & " "
        ' Only agencies in the '공유' group are listed, in 대리점코드 order, which fixes the summary row
        ' order.
        str쿼리문 = str쿼리문 & " WHERE 출고처그룹 = '공유' " & vbCrLf
        str쿼리문 = str쿼리문 & " ORDER BY 대리점코드 ;" & vbCrLf

        ' On a False result the method stops with the summary grid already emptied.
        If ServerRegistry.Database.GetDatatable(str쿼리문, 대리점정산DataAdapter, 대리점정산Table) = False Then
            Exit Sub
        End If

        dbg해당대리점명.DataSource = 대리점정산Table


        intRowAffected = dbg해당대리점명.RowCount

        ' No agencies means no 합계 row either, so the summary stays empty.
        If intRowAffected <= 0 Then
            Exit Sub
        End If


        ' One extra row past the agencies holds the totals at index intRowAffected; for example, 3
        ' agencies give rows 0–2 plus the 합계 row at 3.
        dbg대리점별통계.RowCount = intRowAffected + 1

        For i = 0 To intRowAffected - 1 Step 1
            dbg대리점별통계.Rows(i).Cells(0).Value = dbg해당대리점명.Rows(i).Cells(0).Value

        Next
        dbg대리점별통계.Rows(intRowAffected).Cells(0).Value = "합계"

        ' Totals add up the raw query values; the sign flip for summary columns 2 and 4 is applied
        ' only when writing, both per row and in the 합계 row.
        Dim intSum1 As Long = 0 'SUM(건수)
        Dim intSum2 As Long = 0 'SUM(줄돈)
        Dim intSum3 As Long = 0 'SUM(받을돈)
        Dim intSum4 As Long = 0 '이번달 받은 금액
        For i = 0 To intRowAffected - 1 Step 1
            ' Single quotes are doubled so that a name containing an apostrophe stays inside its
            ' SQL string literal.
            Dim str대리점명 As String = dbg해당대리점명.Rows(i).Cells(0).Value.ToString.Replace("'", "''")
            Dim str조건1 As String = ""
            Dim str조건2 As String = "  "

            str쿼리문 = "  SELECT " & vbCrLf
            str쿼리문 = str쿼리문 & "  COUNT(접수번호) as 건수 " & vbCrLf
            str쿼리문 = str쿼리문 & ""
            str쿼리문 = str쿼리문 & ""
            str쿼리문 = str쿼리문 & ""
            str쿼리문 = str쿼리문 & "" & str대리점명 & "" & GlobalState.DatabaseName & ""
            str쿼리문 = str쿼리문 & "" & GlobalState.DatabaseName & "" & str대리점명 & ""
            str쿼리문 = str쿼리문 & "" & str대리점명 & "" & GlobalState.DatabaseName & ""
            str쿼리문 = str쿼리문 & "" & GlobalState.DatabaseName & "" & str대리점명 & ""
            str쿼리문 = str쿼리문 & str조건2
            str쿼리문 = str쿼리문 & "" & GlobalState.DatabaseName & "" & GlobalState.DatabaseName & ""
            str쿼리문 = str쿼리문 & ("" & str시작일시 & "" & str종료일시 & "")
            str쿼리문 = str쿼리문 & ""
            str쿼리문 = str쿼리문 & ""
            str쿼리문 = str쿼리문 & ""
            str쿼리문 = str쿼리문 & "" & str대리점명 & "" & GlobalState.DatabaseName & ""
            str쿼리문 = str쿼리문 & "" & GlobalState.DatabaseName & "" & str대리점명 & ""
            str쿼리문 = str쿼리문 & "" & str대리점명 & "" & GlobalState.DatabaseName & ""
            str쿼리문 = str쿼리문 & "" & GlobalState.DatabaseName & "" & str대리점명 & ""
            str쿼리문 = str쿼리문 & str조건1
            str쿼리문 = str쿼리문 & "" & GlobalState.DatabaseName & "" & GlobalState.DatabaseName & ""
            str쿼리문 = str쿼리문 & ("" & str시작일시 & "" & str종료일시 & "")
            str쿼리문 = str쿼리문 & ""
            str쿼리문 = str쿼리문 & ""

            ' A failure here exits mid-loop, leaving later agency rows and the 합계 row blank.
            If ServerRegistry.Database.GetDatatable(str쿼리문, 해당대리점정산DataAdapter, 해당대리점정산Table) = False Then
                Exit Sub
            End If

            dbg대리점_원본.DataSource = 해당대리점정산Table
            ' An agency with no result row keeps its name but gets empty figures and adds nothing
            ' to the totals.
            If dbg대리점_원본.RowCount > 0 Then

                dbg대리점별통계.Rows(i).Cells(1).Value = dbg대리점_원본.Rows(0).Cells(0).Value

                intSum1 = intSum1 + dbg대리점_원본.Rows(0).Cells(0).Value

                ' Result columns 1 and 3 are shown negated, so a value of 5000 appears as -5,000.
                ' Column 5 uses the raw values instead, e.g. 30000 - 12000 = 18000.
                dbg대리점별통계.Rows(i).Cells(2).Value = (dbg대리점_원본.Rows(0).Cells(1).Value) * -1

                intSum2 = intSum2 + dbg대리점_원본.Rows(0).Cells(1).Value

                dbg대리점별통계.Rows(i).Cells(3).Value = dbg대리점_원본.Rows(0).Cells(2).Value
                intSum3 = intSum3 + dbg대리점_원본.Rows(0).Cells(2).Value

                dbg대리점별통계.Rows(i).Cells(4).Value = (dbg대리점_원본.Rows(0).Cells(3).Value) * -1
                intSum4 = intSum4 + dbg대리점_원본.Rows(0).Cells(3).Value

                dbg대리점별통계.Rows(i).Cells(5).Value = dbg대리점_원본.Rows(0).Cells(2).Value - dbg대리점_원본.Rows(0).Cells(3).Value

                dbg대리점별통계.Rows(i).Cells(0).Style.BackColor = Color.White
                dbg대리점별통계.Rows(i).Cells(1).Style.BackColor = Color.White
                dbg대리점별통계.Rows(i).Cells(2).Style.BackColor = Color.White
                dbg대리점별통계.Rows(i).Cells(3).Style.BackColor = Color.White
                dbg대리점별통계.Rows(i).Cells(4).Style.BackColor = Color.White
                dbg대리점별통계.Rows(i).Cells(5).Style.BackColor = Color.White
            Else
            End If
        Next

        dbg대리점별통계.ClearSelection()

        ' dbg해당대리점명.RowCount equals intRowAffected here, so these writes land on the 합계 row.
        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(1).Value = intSum1
        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(2).Value = intSum2 * -1
        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(3).Value = intSum3
        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(4).Value = intSum4 * -1
        ' The balance total comes from the two sums rather than from adding the per-row column 5
        ' values; both give the same number, since only agencies with a result row add to either.
        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(5).Value = intSum3 - intSum4

        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(0).Style.BackColor = Color.Yellow
        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(1).Style.BackColor = Color.Yellow
        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(2).Style.BackColor = Color.Yellow
        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(3).Style.BackColor = Color.Yellow
        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(4).Style.BackColor = Color.Yellow
        dbg대리점별통계.Rows(dbg해당대리점명.RowCount).Cells(5).Style.BackColor = Color.Yellow

        dbg대리점별통계.Columns(0).Width = 165
        dbg대리점별통계.Columns(1).Width = 70
        dbg대리점별통계.Columns(2).Width = 70


        ' With the ###,### pattern a zero value displays as an empty cell, and negative values
        ' keep their minus sign.
        dbg대리점별통계.Columns(1).DefaultCellStyle.Format = "###,###"
        dbg대리점별통계.Columns(2).DefaultCellStyle.Format = "###,###"

        dbg대리점별통계.Columns(3).DefaultCellStyle.Format = "###,###"
        dbg대리점별통계.Columns(4).DefaultCellStyle.Format = "###,###"
        dbg대리점별통계.Columns(5).DefaultCellStyle.Format = "###,###"

    End Sub


    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles msk시작일자.ClientSizeChanged

    End Sub

    ''' <summary>
    ''' Rejected keystrokes are not handled here, so an incomplete date only surfaces when 기사통계
    ''' converts the text.
    ''' </summary>
    Private Sub msk시작일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk시작일자.MaskInputRejected

    End Sub
End Class
End Namespace
