Imports AppGlobals
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2
Imports DatePicking
Imports ServerLauncher

Namespace ZENNENO
Public Class Frm_0_통계_일자별_추가지출항목보기
    ''' <summary>
    ''' Holds the pivot result of 지사기준_검사, 지사항목통계 or 대리점기준_검사, whichever ran last. It is bound to
    ''' the Withdrawal grid, and SearchResult is then filled from Withdrawal with an added totals
    ''' row and totals column. All three methods reuse the same adapter and table, so each run
    ''' replaces what the previous one loaded.
    ''' </summary>
    Dim TRMyTable As DataTable
    Dim TRMyTableAdapter As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Holds the single-day detail rows loaded when a SearchResult cell is clicked. It is bound to
    ''' the Detail grid.
    ''' </summary>
    Dim MyTable2 As DataTable
    Dim MyTableAdapter2 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Holds the date text taken from the first cell of the WithdrawalTotal row last clicked;
    ''' Search_Click resets it to "" before running 지사항목통계. The value "합계" turns a query's
    ''' single-day condition into "추가지출일자 IS NOT NULL". Any other value, "" included, becomes an
    ''' exact-day filter.
    ''' </summary>
    Dim 선택일자 As String = ""

    ''' <summary>
    ''' Holds the per-date totals from 차감종류별_합계금액보기20200302 and is bound to the WithdrawalTotal
    ''' grid.
    ''' </summary>
    Dim MyTable3 As DataTable
    Dim MyTableAdapter3 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Fills both agency combos with the agencies whose 상위대리점명 equals GlobalState.대리점명, ordered by
    ''' 레벨. When that global is empty, only AgencyPicker is cleared and the method returns, so
    ''' DefaultAgency keeps whatever items it already held. Load calls this when the server type is
    ''' not "전산" and 보안SystemUse is set.
    ''' </summary>
    Public Sub 센터대리점읽기_20181128_1()
        Dim mySql As String
        Dim cnt As Integer
        Dim myReader As SqlClient.SqlDataReader = Nothing
        Dim Sqlconn As New SqlClient.SqlConnection
        If GlobalState.대리점명 = "" Then
            AgencyPicker.Items.Clear()
            Exit Sub
        End If

        cnt = 0
        mySql = ""
        mySql = " SELECT 대리점명,사업자등록번호 FROM V_대리점정보 "
        ' ISNULL makes a NULL parent compare as an empty string. Because an empty GlobalState.대리점명
        ' exits earlier, rows with no parent are never matched here.
        mySql = mySql & " WHERE ISNULL(상위대리점명,'')='" & GlobalState.대리점명 & "'"
        mySql = mySql & " ORDER BY 레벨"
        DefaultAgency.Items.Clear()
        AgencyPicker.Items.Clear()
        Try
            ' GetReader opens the connection held in Sqlconn and returns the reader; CloseReader
            ' is called on both the success and the error path. If a read fails partway, the
            ' message is shown and the combos keep the items added before the failure.
            ServerRegistry.Database.GetReader(Sqlconn, mySql, myReader)
            Do While myReader.Read()
                Dim gridString As String
                ' Concatenating with "" turns the column value into a string before it is trimmed.
                ' Names that are blank after trimming are skipped, so neither combo gets an empty
                ' entry.
                gridString = "" & myReader("대리점명")
                If Trim(gridString) <> "" Then
                    DefaultAgency.Items.Add(gridString)
                    AgencyPicker.Items.Add(gridString)
                End If
            Loop
            ServerRegistry.Database.CloseReader(Sqlconn, myReader)
        Catch ex As Exception
            ServerRegistry.Database.CloseReader(Sqlconn, myReader)
            MessageBox.Show("대리점 목록을 읽어오지 못했습니다." & vbCrLf & ex.Message)
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds both agency combos for the current server type. For "말통신" and "Tel-Mate" it loads
    ''' the level-1 agencies of the selected server; for any other type, each combo holds only
    ''' GlobalState.DatabaseName. Load and ServerSelect_SelectedIndexChanged call it after
    ''' GlobalState.서버선택 is set, because the query reads that value.
    ''' </summary>
    Public Sub 대리점읽어오기()
        Dim myReader As SqlClient.SqlDataReader = Nothing
        Dim Sqlconn As New SqlClient.SqlConnection
        DefaultAgency.Items.Clear()
        AgencyPicker.Items.Clear()

        If GlobalState.서버구분 = "말통신" Or GlobalState.서버구분 = "Tel-Mate" Then

            If GlobalState.서버구분 = "말통신" Then
                ' For "말통신", the two combos get different fixed first entries. Each later row is
                ' added to both combos, so the two lists stay the same length and line up index
                ' for index.
                DefaultAgency.Items.Add("중앙유통")
                AgencyPicker.Items.Add("-본사-")
            End If
            Dim cnt As Integer = 0
            Dim mSql As String = ""

            mSql = "SELECT 대리점명 FROM V_대리점정보 WHERE 레벨='1'"
            mSql = mSql & " AND 서버구분='" & GlobalState.서버선택 & "'"
            ' The OR is appended without parentheses, and SQL evaluates AND before OR. The filter
            ' therefore becomes (레벨='1' AND 서버구분=selected server) OR 대리점명=current user, so the
            ' user's own row is listed whatever its level or server.
            If GlobalState.서버구분 = "말통신" Then mSql = mSql & " OR 대리점명='" & GlobalState.CurrentUser & "'"
            mSql = mSql & " ORDER BY 대리점명"

            Try
                ServerRegistry.Database.GetReader(Sqlconn, mSql, myReader)
                Do While myReader.Read()

                    Dim gridString As String
                    ' Unlike 센터대리점읽기_20181128_1, blank names are not filtered out here.
                    gridString = "" & myReader("대리점명")
                    DefaultAgency.Items.Add(gridString)
                    AgencyPicker.Items.Add(gridString)


                Loop
                ServerRegistry.Database.CloseReader(Sqlconn, myReader)
            Catch ex As Exception
                ServerRegistry.Database.CloseReader(Sqlconn, myReader)
                MessageBox.Show("대리점 목록을 읽어오지 못했습니다." & vbCrLf & ex.Message)
            End Try
        Else
            ' Server types other than the two above see only their own database name, so
            ' DefaultAgency.Text can only be that name.
            DefaultAgency.Items.Add(GlobalState.DatabaseName)
            AgencyPicker.Items.Add(GlobalState.DatabaseName)
        End If

    End Sub

    Private Sub StartDate_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles StartDate.MaskInputRejected

    End Sub

    Private Sub StartDate_Click(sender As Object, e As EventArgs) Handles StartDate.Click
        ' Opens the shared date picker and writes the chosen date back into the masked box. The
        ' daily queries cut month and day out of this text with Mid(…,6,5), so it must stay in the
        ' yyyy-MM-dd layout that Load sets.
        DatePickerHelper.PickDateIntoMaskedBoxAlternate(StartDate, "시작일자")

    End Sub

    Private Sub EndDate_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles EndDate.MaskInputRejected

    End Sub

    Private Sub EndDate_Click(sender As Object, e As EventArgs) Handles EndDate.Click
        DatePickerHelper.PickDateIntoMaskedBoxAlternate(EndDate, "종료일자")

    End Sub

    Private Sub SearchResult_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles SearchResult.CellContentClick

    End Sub

    Private Sub DailyExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyExcel.Click
        ' Exports the summary grid to a fixed file name in the application folder, so each export
        ' overwrites the previous file.
        Call RecordLoader.ExportToExcel(SearchResult, My.Application.Info.DirectoryPath + "\검색통계.xls", True)

    End Sub

    Private Sub DetailExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailExcel.Click
        ' Exports the Detail grid the same way, to its own fixed file name.
        Call RecordLoader.ExportToExcel(Detail, My.Application.Info.DirectoryPath + "\상세내역.xls", True)
    End Sub

    ''' <summary>
    ''' Builds a day-by-day pivot of tbl_추가지출항목 keyed by 대리점명 and 추가지출인원, with one column per day
    ''' from StartDate to EndDate. The grid is then redrawn with a totals row 0 and a trailing 합계
    ''' column. DeductionTarget chooses the SIM value: "전체보기" uses '추가제세금' and "원천세금" uses '집금수수료'.
    ''' 선택일자 narrows the in/out rows to one day unless it is "합계".
    ''' </summary>
    Public Sub 지사기준_검사()
        Dim myReader As SqlClient.SqlDataReader = Nothing
        Dim Sqlconn As New SqlClient.SqlConnection
        Dim myCount As Integer
        Dim mySql As String = ""
        Dim myGridCount As Integer

        Dim mySql2 = ""
        Dim mySearch2 As String = ""
        Dim mySearch3 As String = ""

        Dim mySDate2 As String

        Dim mySDate = StartDate.Text
        Dim myEDate = EndDate.Text

        ' DateDiff counts day boundaries, so the loop below runs myCount+1 times and both end days
        ' are included. For example, the 1st through the 3rd of a month gives 2 and three day
        ' columns. If EndDate is before StartDate the result is negative, the loop never runs, and
        ' only the key columns are selected.
        myCount = DateDiff("d", mySDate, myEDate)

        Dim mySearch = "", sumsql = ""

        SearchResult.RowCount = 0
        SearchResult.ColumnCount = 0

        For i = 0 To myCount
            ' The Date from DateAdd is stored in a String, so its text follows the current
            ' culture's date format. Mid(mySDate2, 6, 5) yields the "MM-dd" label only when that
            ' text starts with yyyy-MM-dd.
            mySDate2 = DateAdd("d", i, mySDate)
            ' Adds one outer column per day. It sums the inner [추가지출 금액] of the rows whose 기준일자
            ' label equals that day's "MM-dd" and names the column with that label. ISNULL turns
            ' an empty sum into 0, so every cell of the grid is numeric.
            mySearch = mySearch & ",isnull(sum(case when 기준일자='" & Mid(mySDate2, 6, 5) & "' then [추가지출 금액] else 0 end),0)  [" & Mid(mySDate2, 6, 5) & "]"
            ' Adds one WHEN branch per day, mapping a full 추가지출일자 to its "MM-dd" label. A row
            ' whose date matches no branch gets a NULL 기준일자 and is counted in no day column.
            sumsql = sumsql & " WHEN 추가지출일자='" & mySDate2 & "' THEN '" & Mid(mySDate2, 6, 5) & "'"
        Next

        Dim 지사명 As String = DeductionTarget.Text.Trim()

        Select Case 지사명
            Case "전체보기"
                mySql = "SELECT 대리점명,추가지출인원"
                mySql = mySql & mySearch
                mySql = mySql & " FROM ("
                mySql = mySql & "SELECT 대리점명,추가지출인원"
                mySql = mySql & ",CASE"
                mySql = mySql & sumsql
                mySql = mySql & " END 기준일자"
                mySql = mySql & ",추가지출금액 [추가지출 금액]"
                mySql = mySql & " FROM tbl_추가지출항목"
                mySql = mySql & " WHERE isnull(영업장ID,'')<>''"
                mySql = mySql & " AND 입고차감구분 in('입고','추가')"
                mySql = mySql & " AND SIM='추가제세금'"
                mySql = mySql & " AND isnull(대리점명,'')<>''"
                mySql = mySql & " AND 추가지출일자>='" & mySDate & "'"
                mySql = mySql & " AND 추가지출일자<='" & myEDate & "'"
                ' "합계" means no single-day limit. Any other value, including the initial "", keeps
                ' only rows dated exactly 선택일자, in addition to the Start/End range.
                If 선택일자.Trim() = "합계" Then
                    mySql = mySql & " AND 추가지출일자 IS NOT NULL"
                Else
                    mySql = mySql & " AND 추가지출일자='" & 선택일자.Trim() & "'"
                End If
                mySql = mySql & " AND isnull(추가지출인원,'')<>''"
                ' Rows whose 대리점명 equals ReportBuilder.ItemName are left out of both halves of the
                ' union.
                mySql = mySql & " AND 대리점명<>'" & ReportBuilder.ItemName & "'"
                ' The second branch adds '출금' rows with their amount negated, so withdrawals
                ' reduce the daily sums. It labels the day with the last five characters of 추가지출일자
                ' and filters only on 선택일자, not on the Start/End range. Its rows are not
                ' restricted by SIM.
                mySql = mySql & " UNION ALL"
                mySql = mySql & " SELECT 대리점명,추가지출인원,right(추가지출일자,5) 기준일자"
                mySql = mySql & ",-추가지출금액 [추가지출 금액] FROM tbl_추가지출항목"
                mySql = mySql & " WHERE 입고차감구분='출금' AND isnull(영업장ID,'')<>''"
                mySql = mySql & " AND 추가지출일자='" & 선택일자.Trim() & "'"
                mySql = mySql & " AND 대리점명<>'" & ReportBuilder.ItemName & "'"
                mySql = mySql & ") A"
                mySql = mySql & " GROUP BY 대리점명,추가지출인원"
                mySql = mySql & " ORDER BY 대리점명,추가지출인원"
            Case "원천세금"
                mySql = "SELECT 대리점명,추가지출인원"
                mySql = mySql & mySearch
                mySql = mySql & " FROM ("
                mySql = mySql & "SELECT 대리점명,추가지출인원"
                mySql = mySql & ",CASE"
                mySql = mySql & sumsql
                mySql = mySql & " END 기준일자"
                mySql = mySql & ",추가지출금액 [추가지출 금액]"
                mySql = mySql & " FROM tbl_추가지출항목"
                mySql = mySql & " WHERE isnull(영업장ID,'')<>''"
                mySql = mySql & " AND 입고차감구분 in('입고','추가')"
                mySql = mySql & " AND SIM='집금수수료'"
                mySql = mySql & " AND isnull(대리점명,'')<>''"
                mySql = mySql & " AND 추가지출일자>='" & mySDate & "'"
                mySql = mySql & " AND 추가지출일자<='" & myEDate & "'"
                If 선택일자.Trim() = "합계" Then
                    mySql = mySql & " AND 추가지출일자 IS NOT NULL"
                Else
                    mySql = mySql & " AND 추가지출일자='" & 선택일자.Trim() & "'"
                End If
                mySql = mySql & " AND isnull(추가지출인원,'')<>''"
                mySql = mySql & " AND 대리점명<>'" & ReportBuilder.ItemName & "'"
                mySql = mySql & " UNION ALL"
                mySql = mySql & " SELECT 대리점명,추가지출인원,right(추가지출일자,5) 기준일자"
                mySql = mySql & ",-추가지출금액 [추가지출 금액] FROM tbl_추가지출항목"
                mySql = mySql & " WHERE 입고차감구분='출금' AND isnull(영업장ID,'')<>''"
                mySql = mySql & " AND 추가지출일자='" & 선택일자.Trim() & "'"
                mySql = mySql & " AND 대리점명<>'" & ReportBuilder.ItemName & "'"
                mySql = mySql & ") A"
                mySql = mySql & " GROUP BY 대리점명,추가지출인원"
                mySql = mySql & " ORDER BY 대리점명,추가지출인원"
            Case "입고금액"

        End Select

        ' GetDatatable runs the query through TRMyTableAdapter into TRMyTable and returns False on
        ' failure. In that case only a message is shown, and SearchResult stays empty because it
        ' was cleared above.
        If Not ServerRegistry.Database.GetDatatable(mySql, TRMyTableAdapter, TRMyTable) Then
            MessageBox.Show("지사기준 검사에 실패했습니다.")
        Else

            Withdrawal.SuspendLayout()
            Withdrawal.DataSource = TRMyTable
            Withdrawal.ClearSelection()
            ' The query's own columns plus one extra column that receives the per-row 합계.
            myGridCount = Withdrawal.Columns.Count + 1

            ' Row 0 is reserved for the column totals, so the data rows of Withdrawal are copied
            ' starting at row 1.
            SearchResult.RowCount = Withdrawal.RowCount + 1
            SearchResult.ColumnCount = myGridCount



            ' Two key columns come first; day columns start at index 2 and get the thousands
            ' format and a fixed width.
            If Withdrawal.Columns.Count > 1 Then

                SearchResult.Columns(0).Name = Withdrawal.Columns(0).Name
                SearchResult.Columns(1).Name = Withdrawal.Columns(1).Name


                For i = 2 To Withdrawal.Columns.Count - 1
                    SearchResult.Columns(i).Name = Withdrawal.Columns(i).Name
                    SearchResult.Columns(i).DefaultCellStyle.Format = "#,##0"
                    SearchResult.Columns(i).Width = 80
                Next
                SearchResult.Columns(myGridCount - 1).Name = "합계"
                SearchResult.Rows(0).Cells(0).Value = "합계"
                SearchResult.Columns(myGridCount - 1).DefaultCellStyle.Format = "#,##0"
                For k = 0 To Withdrawal.RowCount - 1
                    SearchResult.Rows(k + 1).Cells(0).Value = Withdrawal.Rows(k).Cells(0).Value
                    SearchResult.Rows(k + 1).Cells(1).Value = Withdrawal.Rows(k).Cells(1).Value

                    For j = 2 To Withdrawal.Columns.Count - 1
                        ' For each day cell, row 0 accumulates the column total, row 0's last cell
                        ' the grand total, and the row's last cell its own total; then the value
                        ' is copied. Empty Object cells start as Nothing, which VB adds as 0. For
                        ' example, rows with day values (100, 0) and (50, 20) give row 0 = 150, 20
                        ' and 170, and row totals of 100 and 70.
                        SearchResult.Rows(0).Cells(j).Value += Withdrawal.Rows(k).Cells(j).Value
                        SearchResult.Rows(0).Cells(SearchResult.Columns.Count - 1).Value += Withdrawal.Rows(k).Cells(j).Value
                        SearchResult.Rows(k + 1).Cells(myGridCount - 1).Value += Withdrawal.Rows(k).Cells(j).Value
                        SearchResult.Rows(k + 1).Cells(j).Value = Withdrawal.Rows(k).Cells(j).Value
                    Next
                Next
            End If
            ' Highlights row 0 only across the query's own columns. The appended 합계 column is at
            ' index Columns.Count, just past this loop, so that cell gets the pink from the next
            ' loop instead.
            For j = 0 To Withdrawal.Columns.Count - 1
                SearchResult.Rows(0).Cells(j).Style.BackColor = Color.Yellow
            Next

            ' Tints the 합계 column in every row, including the totals row.
            For k = 0 To SearchResult.RowCount - 1
                SearchResult.Rows(k).Cells(myGridCount - 1).Style.BackColor = System.Drawing.Color.FromArgb(255, 240, 240)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Builds the same kind of day pivot as 지사기준_검사, but keyed by 대리점명, 추가지출인원 and 이름, so day
    ''' columns start at index 3. Server type "A" and all other types use different DeductionTarget
    ''' cases and filters. Search_Click calls this after clearing 선택일자, for "지사 항목 통계" or when the
    ''' branch-statistics checkbox applies.
    ''' </summary>
    Public Sub 지사항목통계()
        Dim myReader As SqlClient.SqlDataReader = Nothing
        Dim Sqlconn As New SqlClient.SqlConnection
        Dim myCount As Integer
        Dim mySql As String = ""
        Dim myGridCount As Integer

        Dim mySql2 = ""
        Dim mySearch2 As String = ""
        Dim mySearch3 As String = ""

        Dim mySDate2 As String

        Dim 검색시작일 = StartDate.Text
        Dim 검색종료일 = EndDate.Text

        myCount = DateDiff("d", 검색시작일, 검색종료일)

        Dim mySearch = "", sumsql = ""

        ' Only the "출금액" case below reads this copy. There, an empty value or "합계" adds no day
        ' filter, so a call from Search_Click, which clears 선택일자 first, uses the whole Start/End
        ' range.
        Dim cc = 선택일자

        SearchResult.RowCount = 0
        SearchResult.ColumnCount = 0

        For i = 0 To myCount
            mySDate2 = DateAdd("d", i, 검색시작일)

            mySearch = mySearch & ",isnull(sum(case when 기준일자='" & Mid(mySDate2, 6, 5) & "' then [추가지출 금액] else 0 end),0)  [" & Mid(mySDate2, 6, 5) & "]"

            ' For server type "A" the day match is exact. Other types compare only the first 10
            ' characters of 추가지출일자, so a stored value carrying extra text after the yyyy-MM-dd
            ' date still lands in its day column.
            If GlobalState.서버구분 = "A" Then
                sumsql = sumsql & " WHEN 추가지출일자='" & mySDate2 & "' THEN '" & Mid(mySDate2, 6, 5) & "'"
            Else
                sumsql = sumsql & " WHEN left(추가지출일자,10)='" & mySDate2 & "' THEN '" & Mid(mySDate2, 6, 5) & "'"
            End If

        Next

        If GlobalState.서버구분 = "A" Then
            Dim 대리점명 As String = DefaultAgency.Text
            Dim mtSearchName As String = DeductionTarget.Text.Trim()

            Select Case mtSearchName
                Case "집금수수료"
                    mySql = "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & mySearch
                    mySql = mySql & " FROM ("
                    mySql = mySql & "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & ",CASE"
                    mySql = mySql & sumsql
                    mySql = mySql & " END 기준일자,추가지출금액 [추가지출 금액]"
                    mySql = mySql & " FROM tbl_추가지출항목 WHERE isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 추가지출일자>='" & 검색시작일 & "'"
                    mySql = mySql & " AND 추가지출일자<='" & 검색종료일 & "'"
                    ' The agency filter is skipped when DefaultAgency is empty or "센터별", the value
                    ' DeductionTarget_SelectedIndexChanged writes for "합계 금액". In that case every
                    ' agency is included.
                    If 대리점명 <> "" And 대리점명 <> "센터별" Then mySql = mySql & " AND 대리점명='" & 대리점명.Trim() & "'"
                    mySql = mySql & " AND 입고차감구분 in('입고','추가')"
                    mySql = mySql & " AND SIM='집금수수료'"
                    mySql = mySql & ") A"
                    mySql = mySql & " GROUP BY 대리점명,추가지출인원,이름"
                    mySql = mySql & " ORDER BY 대리점명,추가지출인원"
                Case "기기업체지급액"
                    mySql = "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & mySearch
                    mySql = mySql & " FROM ("
                    mySql = mySql & "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & ",CASE"
                    mySql = mySql & sumsql
                    mySql = mySql & " END 기준일자,추가지출금액 [추가지출 금액]"
                    mySql = mySql & " FROM tbl_추가지출항목 WHERE isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 추가지출일자>='" & 검색시작일 & "'"
                    mySql = mySql & " AND 추가지출일자<='" & 검색종료일 & "'"
                    mySql = mySql & " AND 입고차감구분 in('입고','추가') AND SIM='기기업체지급액'"
                    ' Rows whose 이름 equals ReportBuilder.ItemName are excluded from this payout
                    ' view.
                    mySql = mySql & " AND 이름<>'" & ReportBuilder.ItemName & "'"
                    If 대리점명 <> "" And 대리점명 <> "센터별" Then mySql = mySql & " AND 대리점명='" & 대리점명.Trim() & "'"
                    mySql = mySql & ") A"
                    mySql = mySql & " GROUP BY 대리점명,추가지출인원,이름"
                    mySql = mySql & " ORDER BY 대리점명,추가지출인원"
                Case "출금액"
                    mySql = "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & mySearch
                    mySql = mySql & " FROM ("
                    mySql = mySql & "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & ",CASE"
                    mySql = mySql & sumsql
                    mySql = mySql & " END 기준일자,추가지출금액 [추가지출 금액]"
                    mySql = mySql & " FROM tbl_추가지출항목 WHERE isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 추가지출일자>='" & 검색시작일 & "'"
                    mySql = mySql & " AND 추가지출일자<='" & 검색종료일 & "'"
                    mySql = mySql & " AND LEFT(출금대상,6)='비밀번호' AND SIM='추가지출'"
                    If cc = "" Or cc = "합계" Then
                    Else
                        mySql = mySql & " AND 추가지출일자='" & cc & "'"
                    End If
                    mySql = mySql & ") A"
                    mySql = mySql & " GROUP BY 대리점명,추가지출인원,이름"
                    mySql = mySql & " ORDER BY 대리점명,추가지출인원"
            End Select

        Else
            ' For types other than "A", every case limits rows to 추가지출인원 equal to
            ' ReportBuilder.ItemName rather than filtering by agency.
            Dim mtSearchName As String = DeductionTarget.Text.Trim()

            Select Case mtSearchName
                Case "전체보기"
                    mySql = "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & mySearch
                    mySql = mySql & " FROM ("
                    mySql = mySql & "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & ",CASE"
                    mySql = mySql & sumsql
                    mySql = mySql & " END 기준일자,추가지출금액 [추가지출 금액]"
                    mySql = mySql & " FROM tbl_추가지출항목 WHERE isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 추가지출일자>='" & 검색시작일 & "'"
                    mySql = mySql & " AND 추가지출일자<='" & 검색종료일 & "'"
                    mySql = mySql & " AND 추가지출인원='" & ReportBuilder.ItemName & "'"
                    mySql = mySql & " AND 입고차감구분 in('입고','추가') AND SIM='집금수수료'"
                    mySql = mySql & ") A"
                    mySql = mySql & " GROUP BY 대리점명,추가지출인원,이름"
                    mySql = mySql & " ORDER BY 대리점명,추가지출인원"
                Case "전화요금추가적립"
                    mySql = "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & mySearch
                    mySql = mySql & " FROM ("
                    mySql = mySql & "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & ",CASE"
                    mySql = mySql & sumsql
                    mySql = mySql & " END 기준일자,추가지출금액 [추가지출 금액]"
                    mySql = mySql & " FROM tbl_추가지출항목 WHERE isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 추가지출일자>='" & 검색시작일 & "'"
                    mySql = mySql & " AND 추가지출일자<='" & 검색종료일 & "'"
                    mySql = mySql & " AND 추가지출인원='" & ReportBuilder.ItemName & "'"
                    mySql = mySql & " AND LEFT(출금대상,6)='비밀번호' AND SIM='추가지출') A"
                    mySql = mySql & " GROUP BY 대리점명,추가지출인원,이름"
                    mySql = mySql & " ORDER BY 대리점명,추가지출인원"
                Case "전화요금회수출금"
                    mySql = "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & mySearch
                    mySql = mySql & " FROM ("
                    mySql = mySql & "SELECT 대리점명,추가지출인원,이름"
                    mySql = mySql & ",CASE"
                    mySql = mySql & sumsql
                    ' The amount is negated so the withdrawals show as negative day values and
                    ' reduce the row and column totals.
                    mySql = mySql & " END 기준일자,-추가지출금액 [추가지출 금액]"
                    mySql = mySql & " FROM tbl_추가지출항목 WHERE isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 추가지출일자>='" & 검색시작일 & "'"
                    mySql = mySql & " AND 추가지출일자<='" & 검색종료일 & "'"
                    mySql = mySql & " AND 추가지출인원='" & ReportBuilder.ItemName & "'"
                    mySql = mySql & " AND 입고차감구분='출금'"
                    mySql = mySql & " AND LEFT(출금대상,6)='비밀번호' AND SIM='추가지출'"
                    mySql = mySql & ") A GROUP BY 대리점명,추가지출인원,이름"
                    mySql = mySql & " ORDER BY 대리점명,추가지출인원"
                Case "기타"

            End Select


        End If
        ' The same grid rebuild as in 지사기준_검사, shifted by one column for the extra 이름 key.
        If Not ServerRegistry.Database.GetDatatable(mySql, TRMyTableAdapter, TRMyTable) Then
            MessageBox.Show("지사별 통계 검사에 실패했습니다.")
        Else

            Withdrawal.SuspendLayout()
            Withdrawal.DataSource = TRMyTable
            Withdrawal.ClearSelection()
            myGridCount = Withdrawal.Columns.Count + 1

            SearchResult.RowCount = Withdrawal.RowCount + 1
            SearchResult.ColumnCount = myGridCount



            If Withdrawal.Columns.Count > 1 Then

                SearchResult.Columns(0).Name = Withdrawal.Columns(0).Name
                SearchResult.Columns(1).Name = Withdrawal.Columns(1).Name
                SearchResult.Columns(2).Name = Withdrawal.Columns(2).Name


                ' Day columns start at index 3 here, after 대리점명, 추가지출인원 and 이름.
                For i = 3 To Withdrawal.Columns.Count - 1
                    SearchResult.Columns(i).Name = Withdrawal.Columns(i).Name
                    SearchResult.Columns(i).DefaultCellStyle.Format = "#,##0"
                    SearchResult.Columns(i).Width = 80
                Next
                SearchResult.Columns(myGridCount - 1).Name = "합계"
                SearchResult.Rows(0).Cells(0).Value = "합계"
                SearchResult.Columns(myGridCount - 1).DefaultCellStyle.Format = "#,##0"
                For k = 0 To Withdrawal.RowCount - 1
                    SearchResult.Rows(k + 1).Cells(0).Value = Withdrawal.Rows(k).Cells(0).Value
                    SearchResult.Rows(k + 1).Cells(1).Value = Withdrawal.Rows(k).Cells(1).Value
                    SearchResult.Rows(k + 1).Cells(2).Value = Withdrawal.Rows(k).Cells(2).Value
                    For j = 3 To Withdrawal.Columns.Count - 1
                        ' Accumulates the column, grand and row totals exactly as in 지사기준_검사, with
                        ' j starting after the three key columns.
                        SearchResult.Rows(0).Cells(j).Value += Withdrawal.Rows(k).Cells(j).Value
                        SearchResult.Rows(0).Cells(SearchResult.Columns.Count - 1).Value += Withdrawal.Rows(k).Cells(j).Value
                        SearchResult.Rows(k + 1).Cells(myGridCount - 1).Value += Withdrawal.Rows(k).Cells(j).Value
                        SearchResult.Rows(k + 1).Cells(j).Value = Withdrawal.Rows(k).Cells(j).Value
                    Next
                Next
            End If
            For j = 0 To Withdrawal.Columns.Count - 1
                SearchResult.Rows(0).Cells(j).Style.BackColor = Color.Yellow
            Next

            For k = 0 To SearchResult.RowCount - 1
                SearchResult.Rows(k).Cells(myGridCount - 1).Style.BackColor = System.Drawing.Color.FromArgb(255, 240, 240)
            Next

        End If
    End Sub
    Private Sub DefaultAgency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultAgency.SelectedIndexChanged
        ' For "말통신" the branch-statistics checkbox is always shown and its note hidden.
        If GlobalState.서버구분 = "말통신" Then
            BranchStats.Visible = True
            BranchStatsNote.Visible = False
        Else
            ' Elsewhere the checkbox is offered only when ReportBuilder.FailedCount is 1 and the
            ' chosen agency is ReportBuilder.ItemName. When it is hidden it is also unchecked, so
            ' a check made for another agency does not carry over to Search_Click or
            ' SearchResult_CellClick.
            If ReportBuilder.FailedCount = 1 And ReportBuilder.ItemName = DefaultAgency.Text Then
                BranchStats.Visible = True
                BranchStatsNote.Visible = True
            Else
                BranchStats.Visible = False
                BranchStatsNote.Visible = False
                BranchStats.Checked = False

            End If


        End If
    End Sub
    Private Sub ServerSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServerSelect.SelectedIndexChanged

        ' Returning early when nothing changed also stops the handler from running again when the
        ' text is written back at the end.
        If ServerSelect.Text = GlobalState.서버선택 Then Exit Sub
        GlobalState.서버선택 = ServerSelect.Text
        ' The global is assigned before Configure and the agency reload, because 대리점읽어오기 builds
        ' its query from GlobalState.서버선택.
        ServerSetup.Configure()

        대리점읽어오기()
        ServerSelect.Text = GlobalState.서버선택

    End Sub

    Private Sub DeductionTarget_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DeductionTarget.SelectedIndexChanged
        ' Choosing "합계 금액" sets the agency to "센터별", which the "A" branch of 지사항목통계 treats as no
        ' agency filter.
        If DeductionTarget.Text = "합계 금액" Then
            DefaultAgency.Text = "센터별"
        End If

    End Sub

    Private Sub Frm_0_통계_일자별_추가지출항목보기_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defaults the range to the first of the current month through today, in the yyyy-MM-dd
        ' layout that the Mid(…,6,5) date slicing depends on.
        StartDate.Text = Format(Now, "yyyy-MM-01")
        EndDate.Text = Format(Now, "yyyy-MM-dd")


        ' The "전산" type gets the server chooser and the agency lists. Every other type gets a
        ' two-entry DeductionTarget list, and its agency list is loaded only when 보안SystemUse is
        ' set.
        If GlobalState.서버구분 = "전산" Then

            ServerSetup.PopulateServerList(ServerSelect)

            If GlobalState.서버선택 <> "" Then
                ServerSelect.Text = GlobalState.서버선택
            End If

            ServerSelect.Visible = True
            ServerType.Visible = True
            DefaultAgency.Visible = True
            StoreBranch.Visible = True
            대리점읽어오기()
            If GlobalState.서버선택 = "" Then
                ' The form stays open after this warning; with no server selected, the agency
                ' query filters on an empty 서버구분.
                MsgBox("서버구분이 없습니다. 로그인후 다시 시작해주시기 바랍니다", vbCritical)
            End If
        Else
            DeductionTarget.Items.Clear()
            DeductionTarget.Items.Add("합계 금액")
            DeductionTarget.Items.Add("지사 항목 통계")

            If GlobalState.보안SystemUse Then
                DefaultAgency.Visible = True
                StoreBranch.Visible = True

                센터대리점읽기_20181128_1()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Loads the detail rows behind one day cell of SearchResult into the Detail grid. The clicked
    ''' column decides the day, and the row's key cells, read according to server type and
    ''' DeductionTarget, fill the WHERE clause.
    ''' </summary>
    Private Sub SearchResult_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles SearchResult.CellClick
        Dim mSelectDay As String
        Dim mySql As String
        ' Row 0 is the totals row and -1 is the header, so neither has detail to show.
        If e.RowIndex < 1 Then Exit Sub

        Dim mySelectID As String
        Dim mySelectID2 As String

        Dim mySelectName As String
        Dim mySelectName2 As String
        Dim mySelectGubun As String
        Dim mySelectBank As String
        Dim mySelectAmount As String

        If GlobalState.서버구분 = "말통신" Then
            ' For "말통신", columns 0 to 2 hold keys, so only amount columns are accepted.
            If e.ColumnIndex < 3 Then
                MsgBox("해당 금액을 클릭하시기 바랍니다", vbCritical)
                Exit Sub
            End If
        End If

        ' With the branch checkbox in effect the grid has three key columns; otherwise it has the
        ' single-key layout of 대리점기준_검사, and only column 0 is refused.
        If ReportBuilder.FailedCount = 1 And ReportBuilder.ItemName = DefaultAgency.Text And BranchStats.Checked Then
            If e.ColumnIndex < 3 Then
                MsgBox("해당 금액을 클릭하시기 바랍니다", vbCritical)
                Exit Sub
            End If
        Else
            If e.ColumnIndex < 1 Then
                Exit Sub
            End If

        End If

        mySql = ""
        mSelectDay = ""
        ' The day is counted back from the column index past the key columns. For example, with
        ' branch mode on and a click on column 4, the day is StartDate plus one day. Without
        ' branch mode, column 1 is StartDate itself.
        If BranchStats.Checked Then
            ' The Date result is stored in a String in the current culture's format and compared
            ' as text against 추가지출일자 below.
            mSelectDay = DateAdd("d", e.ColumnIndex - 3, StartDate.Text)
        Else
            mSelectDay = DateAdd("d", e.ColumnIndex - 1, StartDate.Text)
        End If

        mySelectID = ""
        mySelectID2 = ""
        mySelectName = ""
        mySelectName2 = ""
        mySelectBank = ""
        ' The selected agency text becomes the 대리점명 filter in most of the non-"말통신" queries below.
        mySelectGubun = DefaultAgency.Text

        If GlobalState.서버구분 = "말통신" Then

            ' For "말통신", each case reads the row's key cells and limits the query to the clicked
            ' day by using the same value for both range bounds.
            Select Case DeductionTarget.Text.Trim()
                Case "원천세금"
                    mySelectID = SearchResult.Rows(e.RowIndex).Cells(1).Value.ToString().Trim()
                    mySelectName = SearchResult.Rows(e.RowIndex).Cells(0).Value.ToString().Trim()
                    mySelectName2 = SearchResult.Rows(e.RowIndex).Cells(2).Value.ToString().Trim()

                    If mySelectName2 = "" Then mySelectName2 = ""

                    mySql = "SELECT 추가지출인원,사무실,이름,추가지출일자"
                    ' Splits off the part above the amount divided by 1.1, rounding up twice. For
                    ' example, 11000 gives 11000-10000 = 1000, and 10500 gives
                    ' 10500-CEILING(9545.45…) = 10500-9546 = 954. The second amount column is NULL
                    ' so the Detail layout matches the other cases.
                    mySql = mySql & ",CEILING(추가지출금액-CEILING(추가지출금액/1.1)) [추가지출금액(원천세)],null [추가지출 금액(기기지급액)],출금대상 FROM tbl_추가지출항목"
                    mySql = mySql & " WHERE 추가지출인원='" & mySelectID & "'"
                    mySql = mySql & " AND 대리점명='" & mySelectName & "'"
                    mySql = mySql & " AND 추가지출일자>='" & mSelectDay & "'"
                    mySql = mySql & " AND 추가지출일자<='" & mSelectDay & "'"
                    ' mySelectBank is still "" in this case, so the pattern is just '%'. Because
                    ' ISNULL turns NULL into '', every row passes this condition.
                    mySql = mySql & " AND isnull(출금대상,'') LIKE '" & mySelectBank & "%'"
                    mySql = mySql & " and SIM='추가제세금'"
                    mySql = mySql & " AND isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 입고차감구분 in('입고','추가')"
                Case "출금내역"
                    mySelectID2 = SearchResult.Rows(e.RowIndex).Cells(1).Value.ToString().Trim()
                    mySelectName = SearchResult.Rows(e.RowIndex).Cells(0).Value.ToString().Trim()
                    mySelectBank = SearchResult.Rows(e.RowIndex).Cells(2).Value.ToString().Trim()
                    mySql = "SELECT 추가지출인원,사무실,이름,추가지출일자"
                    mySql = mySql & ",추가지출금액 [추가지출금액(원천세)],null [추가지출 금액(기기지급액)],출금대상 FROM tbl_추가지출항목"
                    mySql = mySql & " WHERE 추가지출인원='" & mySelectID2 & "'"
                    mySql = mySql & " AND 대리점명='" & mySelectName & "'"
                    mySql = mySql & " AND 추가지출일자>='" & mSelectDay & "'"
                    mySql = mySql & " AND 추가지출일자<='" & mSelectDay & "'"
                    ' Here the third cell of the clicked row must match 출금대상 exactly, and only
                    ' '출금' rows are returned.
                    mySql = mySql & " AND 출금대상='" & mySelectBank & "'"
                    mySql = mySql & " and SIM='추가제세금' AND isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 입고차감구분='출금'"
                Case "기기업체지급액"
                    mySelectBank = SearchResult.Rows(e.RowIndex).Cells(1).Value.ToString().Trim()
                    mySelectName2 = SearchResult.Rows(e.RowIndex).Cells(2).Value.ToString().Trim()
                    mySelectName = SearchResult.Rows(e.RowIndex).Cells(0).Value.ToString().Trim()
                    mySql = "SELECT 추가지출인원,사무실,이름,추가지출일자"
                    mySql = mySql & ",null [추가지출금액(원천세)],추가지출금액 [추가지출 금액(기기지급액)],출금대상 FROM tbl_추가지출항목"
                    mySql = mySql & " WHERE isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 대리점명='" & mySelectName & "'"
                    mySql = mySql & " AND 추가지출일자>='" & mSelectDay & "'"
                    mySql = mySql & " AND 추가지출일자<='" & mSelectDay & "'"
                    mySql = mySql & " AND 추가지출인원='" & mySelectBank & "'"
                    mySql = mySql & " AND SIM='기기업체지급액'"
                    ' The 이름 filter is added only when the third cell is not blank.
                    If mySelectName2.Trim() <> "" Then mySql = mySql & " AND 이름='" & mySelectName2 & "'"
                    mySql = mySql & " AND 입고차감구분 in('입고','추가')"
            End Select

        Else
            ' Branch mode reads 추가지출인원 and 이름 from cells 1 and 2, while the agency comes from
            ' DefaultAgency instead of cell 0.
            If ReportBuilder.FailedCount = 1 And ReportBuilder.ItemName = DefaultAgency.Text And BranchStats.Checked Then

                Dim mtSearchName As String = DeductionTarget.Text.Trim()

                Select Case mtSearchName
                    Case "합계 금액"
                        mySelectID = SearchResult.Rows(e.RowIndex).Cells(1).Value.ToString().Trim()
                        mySelectName = SearchResult.Rows(e.RowIndex).Cells(0).Value.ToString().Trim()
                        mySelectName2 = SearchResult.Rows(e.RowIndex).Cells(2).Value.ToString().Trim()

                        If mySelectName2 = "" Then mySelectName2 = ""

                        mySql = "SELECT 추가지출인원,사무실,이름,추가지출일자"
                        mySql = mySql & ",추가지출금액 [추가지출금액(원천세)],null [추가지출 금액(기기지급액)],출금대상 FROM tbl_추가지출항목"
                        mySql = mySql & " WHERE 추가지출인원='" & mySelectID & "'"
                        mySql = mySql & " AND 대리점명='" & mySelectGubun & "'"
                        mySql = mySql & " AND 추가지출일자>='" & mSelectDay & "'"
                        mySql = mySql & " AND 추가지출일자<='" & mSelectDay & "'"
                        mySql = mySql & " AND 이름='" & mySelectName2 & "'"
                        mySql = mySql & " AND SIM='추가제세금' AND LEFT(출금대상,6)='비밀번호'"
                        mySql = mySql & " AND isnull(영업장ID,'')<>''"
                    Case "출금액"
                        mySelectID2 = SearchResult.Rows(e.RowIndex).Cells(1).Value.ToString().Trim()
                        mySelectName = SearchResult.Rows(e.RowIndex).Cells(0).Value.ToString().Trim()
                        mySelectName2 = SearchResult.Rows(e.RowIndex).Cells(2).Value.ToString().Trim()

                        If mySelectName2 = "" Then mySelectName2 = ""

                        mySql = "SELECT 추가지출인원,사무실,이름,추가지출일자"
                        mySql = mySql & ",추가지출금액 [추가지출금액(원천세)],null [추가지출 금액(기기지급액)],출금대상 FROM tbl_추가지출항목"
                        mySql = mySql & " WHERE 추가지출인원='" & mySelectID2 & "'"
                        mySql = mySql & " AND 대리점명='" & mySelectGubun & "'"
                        mySql = mySql & " AND 추가지출일자>='" & mSelectDay & "'"
                        mySql = mySql & " AND 추가지출일자<='" & mSelectDay & "'"
                        mySql = mySql & " AND 이름='" & mySelectName2 & "'"
                        mySql = mySql & " AND LEFT(출금대상,6)='비밀번호' AND 입고차감구분 in('출금')"
                        mySql = mySql & " AND isnull(영업장ID,'')<>''"
                    Case "전화요금추가적립"
                        mySelectID2 = SearchResult.Rows(e.RowIndex).Cells(1).Value.ToString().Trim()
                        mySelectName = SearchResult.Rows(e.RowIndex).Cells(0).Value.ToString().Trim()
                        mySelectName2 = SearchResult.Rows(e.RowIndex).Cells(2).Value.ToString().Trim()

                        If mySelectName2 = "" Then mySelectName2 = ""

                        mySql = "SELECT 추가지출인원,사무실,이름,추가지출일자"
                        mySql = mySql & ",추가지출금액 [추가지출금액(원천세)],null [추가지출 금액(기기지급액)],출금대상 FROM tbl_추가지출항목"
                        mySql = mySql & " WHERE isnull(영업장ID,'')<>'' AND LEFT(출금대상,6)='비밀번호'"
                        mySql = mySql & " AND 대리점명='" & mySelectGubun & "'"
                        mySql = mySql & " AND 추가지출일자>='" & mSelectDay & "'"
                        mySql = mySql & " AND 추가지출일자<='" & mSelectDay & "'"
                        ' In this case the third cell of the row is matched against 출금대상, not 이름.
                        mySql = mySql & " AND 출금대상='" & mySelectName2 & "'"
                        mySql = mySql & " AND SIM='추가지출'"
                End Select
            Else
                Dim mtSearchName As String = DeductionTarget.Text.Trim()
                ' The remaining layouts have one key column. Cell 0 supplies 추가지출인원, or for "입고금액"
                ' the 출금대상 taken from cell 2.
                If mtSearchName = "지사 항목 통계" Then
                    mySelectID = SearchResult.Rows(e.RowIndex).Cells(0).Value.ToString().Trim()
                    mySelectName = GlobalState.DatabaseName
                    mySql = "SELECT 추가지출인원,사무실,이름,추가지출일자"
                    mySql = mySql & ",추가지출금액 [추가지출금액(원천세)],null [추가지출 금액(기기지급액)],출금대상 FROM tbl_추가지출항목"
                    mySql = mySql & " WHERE 추가지출인원='" & mySelectID & "'"
                    mySql = mySql & " AND 대리점명='" & mySelectGubun & "'"
                    mySql = mySql & " AND 추가지출일자>='" & mSelectDay & "'"
                    mySql = mySql & " AND 추가지출일자<='" & mSelectDay & "'"
                    ' The 선택일자 condition is applied on top of the clicked day's range, so both
                    ' must agree for rows to come back.
                    If 선택일자.Trim() = "합계" Then
                        mySql = mySql & " AND 추가지출일자 IS NOT NULL"
                    Else
                        mySql = mySql & " AND 추가지출일자='" & 선택일자.Trim() & "'"
                    End If
                    mySql = mySql & " and SIM='추가제세금'"
                    mySql = mySql & " and isnull(영업장ID,'')<>''"
                ElseIf mtSearchName = "추가포인트" Then
                    mySelectID2 = SearchResult.Rows(e.RowIndex).Cells(0).Value.ToString().Trim()
                    mySql = "SELECT 추가지출인원,사무실,이름,추가지출일자"
                    mySql = mySql & ",추가지출금액 [추가지출금액(원천세)],null [추가지출 금액(기기지급액)],출금대상 FROM tbl_추가지출항목"
                    mySql = mySql & " WHERE 추가지출인원='" & mySelectID2 & "'"
                    mySql = mySql & " AND 대리점명='" & mySelectGubun & "'"
                    mySql = mySql & " AND 추가지출일자>='" & mSelectDay & "'"
                    mySql = mySql & " AND 추가지출일자<='" & mSelectDay & "'"
                    If 선택일자.Trim() = "합계" Then
                        mySql = mySql & " AND 추가지출일자 IS NOT NULL"
                    Else
                        mySql = mySql & " AND 추가지출일자='" & 선택일자.Trim() & "'"
                    End If
                    mySql = mySql & " and SIM='추가제세금' AND isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 입고차감구분 in('입고','추가')"
                ElseIf mtSearchName = "입고금액" Then
                    mySelectAmount = SearchResult.Rows(e.RowIndex).Cells(2).Value.ToString().Trim()
                    If mySelectAmount = "" Then mySelectAmount = ""
                    mySelectName = SearchResult.Rows(e.RowIndex).Cells(0).Value.ToString().Trim()

                    mySql = "SELECT 추가지출인원,사무실,이름,추가지출일자"
                    mySql = mySql & ",추가지출금액 [추가지출금액(원천세)],null [추가지출 금액(기기지급액)],출금대상 FROM tbl_추가지출항목"
                    mySql = mySql & " WHERE isnull(영업장ID,'')<>''"
                    mySql = mySql & " AND 대리점명='" & mySelectGubun & "'"
                    mySql = mySql & " AND 출금대상='" & mySelectAmount & "'"
                    mySql = mySql & " AND 추가지출일자>='" & mSelectDay & "'"
                    mySql = mySql & " AND 추가지출일자<='" & mSelectDay & "'"
                    mySql = mySql & " AND 입고차감구분 in('입고','추가')"
                End If
            End If

        End If

        ' Every query above selects the same seven columns with the same aliases, so the column
        ' lookups by name below find their columns whichever case ran.
        If Not ServerRegistry.Database.GetDatatable(mySql, MyTableAdapter2, MyTable2) Then
            MessageBox.Show("해당내용보기에 실패했습니다.")
        Else

            Detail.SuspendLayout()
            Detail.SuspendLayout()
            Detail.DataSource = MyTable2

            Detail.Columns("추가지출금액(원천세)").DefaultCellStyle.Format = "#,##0"
            ' The 기기지급액 column holds values only in the "말통신" 기기업체지급액 query, so only that case
            ' gets the thousands format below; elsewhere it is NULL and only centered.
            Detail.Columns("추가지출 금액(기기지급액)").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            Detail.Columns("이름").Width = 300
            Detail.Columns("사무실").Width = 60

            If GlobalState.서버구분 = "말통신" And DeductionTarget.Text.Trim() = "기기업체지급액" Then
                Detail.Columns("추가지출 금액(기기지급액)").DefaultCellStyle.Format = "#,##0"
                Detail.Columns("추가지출 금액(기기지급액)").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If
            Detail.ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' Lists per-date totals for the rows whose 이름 equals the selected agency text within the
    ''' Start/End range, then shows the overall sums in TotalAmount. Clicking a row of the resulting
    ''' WithdrawalTotal grid stores its date in 선택일자 and runs 대리점기준_검사. Single quotes in the inputs
    ''' are doubled, so a quote stays part of the literal.
    ''' </summary>
    Public Sub 차감종류별_합계금액보기20200302()

        Dim myReader As SqlClient.SqlDataReader = Nothing
        Dim Sqlconn As New SqlClient.SqlConnection

        Dim mySdate = StartDate.Text
        Dim myEdate = EndDate.Text

        Dim myAmount As Long
        Dim myAmount2 As Long
        Dim mySql As String = ""

        ' The date is converted to varchar so the first cell is text that can be copied straight
        ' into 선택일자. AMOUNT sums 추가지출금액 and AMOUNT2 sums the separate [추가지출 금액] column. The inner
        ' vat금액 is computed but not selected outward.
        mySql = "SELECT Convert(varchar(20),기준일자) ""가입자일자"",AMOUNT [추가지출금액],AMOUNT2 [원금]"
        mySql = mySql & " From ( "
        mySql = mySql & "SELECT  추가지출일자 as 기준일자
		 ,SUM(추가지출금액) [AMOUNT]
		     ,sum([추가지출 금액]) [AMOUNT2]
,sum(추가지출금액)-sum([추가지출 금액]) [vat금액]
FROM tbl_추가지출항목
"

        mySql = mySql & " WHERE isnull(영업장ID,'')<>''  AND 이름='" & Replace(DefaultAgency.Text.Trim(), "'", "''") & "'"
        mySql = mySql & " AND 추가지출일자>='" & Replace(mySdate, "'", "''") & "'"
        mySql = mySql & " AND 추가지출일자<='" & Replace(myEdate, "'", "''") & "'"
        ' One row per distinct 추가지출일자. There is no ORDER BY, so the server decides the row order.
        mySql = mySql & " group by 추가지출일자 ) A"
        Dim i As Integer

        ' On failure the method returns before binding, so WithdrawalTotal and TotalAmount keep
        ' their previous contents.
        If Not ServerRegistry.Database.GetDatatable(mySql, MyTableAdapter3, MyTable3) Then
            MessageBox.Show("합계금액 검색에 실패했습니다.")
            Exit Sub
        End If

        WithdrawalTotal.SuspendLayout()
        WithdrawalTotal.DataSource = MyTable3
        WithdrawalTotal.ClearSelection()

        WithdrawalTotal.Columns("가입자일자").Width = 105
        WithdrawalTotal.Columns("추가지출금액").Width = 70
        WithdrawalTotal.Columns("원금").Width = 70

        ' Columns 1 and 2 are the two sums, formatted with thousands separators and right-aligned.
        WithdrawalTotal.Columns(1).DefaultCellStyle.Format = "#,##0"
        WithdrawalTotal.Columns(2).DefaultCellStyle.Format = "#,##0"
        WithdrawalTotal.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        WithdrawalTotal.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        myAmount = 0
        myAmount2 = 0

        If WithdrawalTotal.RowCount > 0 Then
            ' Adds up both sum columns of every row. For example, rows (1000, 900) and (500, 450)
            ' make the label "합계금액 : 1,500-1,350".
            For i = 0 To WithdrawalTotal.RowCount - 1
                myAmount = myAmount + WithdrawalTotal.Rows(i).Cells("추가지출금액").Value
                myAmount2 = myAmount2 + WithdrawalTotal.Rows(i).Cells("원금").Value

            Next
        End If
        TotalAmount.Text = "합계금액 : " & Format(myAmount, "#,##0") & "-" & Format(myAmount2, "#,##0")

    End Sub
    ''' <summary>
    ''' Builds a day pivot keyed only by 추가지출인원 for one agency, so day columns start at index 1.
    ''' This matches the non-branch column offset used in SearchResult_CellClick. HAVING drops
    ''' anyone whose amounts sum to zero. WithdrawalTotal_CellMouseUp calls it after setting 선택일자,
    ''' which every case uses as a filter.
    ''' </summary>
    Public Sub 대리점기준_검사()
        Dim myReader As SqlClient.SqlDataReader = Nothing
        Dim Sqlconn As New SqlClient.SqlConnection
        Dim myCount As Integer
        Dim mySql As String = ""
        Dim myGridCount As Integer

        Dim mySql2 = ""
        Dim mySearch2 As String = ""
        Dim mySearch3 As String = ""

        Dim mySDate2 As String

        Dim mySdate = StartDate.Text
        Dim myEdate = EndDate.Text

        myCount = DateDiff("d", mySdate, myEdate)

        Dim mySearch = "", sumsql = ""

        SearchResult.RowCount = 0
        SearchResult.ColumnCount = 0

        For i = 0 To myCount
            mySDate2 = DateAdd("d", i, mySdate)

            mySearch = mySearch & ",isnull(sum(case when 기준일자='" & Mid(mySDate2, 6, 5) & "' then [추가지출 금액] else 0 end),0)  [" & Mid(mySDate2, 6, 5) & "]"
            sumsql = sumsql & " WHEN 추가지출일자='" & mySDate2 & "' THEN '" & Mid(mySDate2, 6, 5) & "'"
        Next

        Dim 지사명 As String = DeductionTarget.Text.Trim()

        Select Case 지사명
            Case "원천세금"
                mySql = "SELECT 추가지출인원"
                mySql = mySql & mySearch
                mySql = mySql & " FROM ("
                mySql = mySql & "SELECT 추가지출인원"
                mySql = mySql & ",CASE"
                mySql = mySql & sumsql
                mySql = mySql & " END 기준일자"
                mySql = mySql & ",추가지출금액 [추가지출 금액]"
                mySql = mySql & " FROM tbl_추가지출항목"
                mySql = mySql & " WHERE isnull(영업장ID,'')<>''"
                mySql = mySql & " AND 입고차감구분 in('입고','추가')"
                mySql = mySql & " AND SIM='추가제세금'"
                mySql = mySql & " AND isnull(추가지출인원,'')<>''"
                mySql = mySql & " AND 추가지출일자>='" & mySdate & "'"
                mySql = mySql & " AND 추가지출일자<='" & myEdate & "'"
                ' "합계" removes the single-day limit; any other 선택일자 keeps rows of that day only.
                If 선택일자.Trim() = "합계" Then
                    mySql = mySql & " AND 추가지출일자 IS NOT NULL"
                Else
                    mySql = mySql & " AND 추가지출일자='" & 선택일자.Trim() & "'"
                End If
                mySql = mySql & " AND isnull(이름,'')<>''"
                mySql = mySql & " AND 입고차감구분<>'출금'"
                mySql = mySql & " AND 대리점명='" & Replace(DefaultAgency.Text.Trim(), "'", "''") & "'"
                mySql = mySql & ") A"
                mySql = mySql & " GROUP BY 추가지출인원"
                ' A person whose summed in-range amounts come to exactly 0 gets no row.
                mySql = mySql & " HAVING sum([추가지출 금액])<>0"
                mySql = mySql & " ORDER BY 추가지출인원"
            Case "전체보기"
                mySql = "SELECT 추가지출인원"
                mySql = mySql & mySearch
                mySql = mySql & " FROM ("
                mySql = mySql & "SELECT 추가지출인원"
                mySql = mySql & ",CASE"
                mySql = mySql & sumsql
                mySql = mySql & " END 기준일자"
                mySql = mySql & ",추가지출금액 [추가지출 금액]"
                mySql = mySql & " FROM tbl_추가지출항목"
                mySql = mySql & " WHERE isnull(영업장ID,'')<>''"
                mySql = mySql & " AND 입고차감구분 in('입고','추가')"
                mySql = mySql & " AND SIM='집금수수료'"
                mySql = mySql & " AND isnull(추가지출인원,'')<>''"
                mySql = mySql & " AND 추가지출일자>='" & mySdate & "'"
                mySql = mySql & " AND 추가지출일자<='" & myEdate & "'"
                mySql = mySql & " AND 추가지출일자='" & 선택일자.Trim() & "'"
                mySql = mySql & " AND isnull(이름,'')<>''"
                mySql = mySql & " AND 입고차감구분<>'출금'"
                mySql = mySql & " AND 대리점명='" & Replace(DefaultAgency.Text.Trim(), "'", "''") & "'"
                mySql = mySql & ") A"
                mySql = mySql & " GROUP BY 추가지출인원"
                mySql = mySql & " HAVING sum([추가지출 금액])<>0"
                mySql = mySql & " ORDER BY 추가지출인원"
            Case "입고금액"
                ' The "입고금액" case runs only when ReportBuilder.FailedCount is 1. Otherwise it
                ' returns after SearchResult was already cleared, leaving the grid empty.
                If ReportBuilder.FailedCount = 1 Then

                Else
                    Exit Sub
                End If

                mySql = "SELECT 추가지출인원"
                mySql = mySql & mySearch
                mySql = mySql & " FROM ("
                mySql = mySql & "SELECT 추가지출인원"
                mySql = mySql & ",CASE"
                mySql = mySql & sumsql
                mySql = mySql & " END 기준일자"
                mySql = mySql & ",추가지출금액 [추가지출 금액]"
                mySql = mySql & " FROM tbl_추가지출항목"
                mySql = mySql & " WHERE isnull(영업장ID,'')<>''"
                mySql = mySql & " AND 입고차감구분 in('입고','추가')"
                mySql = mySql & " AND SIM='기기업체지급액'"
                mySql = mySql & " AND isnull(추가지출인원,'')<>''"
                mySql = mySql & " AND 추가지출일자>='" & mySdate & "'"
                mySql = mySql & " AND 추가지출일자<='" & myEdate & "'"
                mySql = mySql & " AND 추가지출일자='" & 선택일자.Trim() & "'"
                mySql = mySql & " AND isnull(이름,'')<>''"
                mySql = mySql & " AND 입고차감구분<>'출금'"
                ' This case filters on the current database name instead of the selected agency.
                mySql = mySql & " AND 대리점명='" & GlobalState.DatabaseName & "'"
                mySql = mySql & ") A"
                mySql = mySql & " GROUP BY 추가지출인원"
                mySql = mySql & " HAVING sum([추가지출 금액])<>0"
                mySql = mySql & " ORDER BY 추가지출인원"
        End Select

        If Not ServerRegistry.Database.GetDatatable(mySql, TRMyTableAdapter, TRMyTable) Then
            MessageBox.Show("대리점기준 검색에 실패했습니다.")
        Else

            Withdrawal.SuspendLayout()
            Withdrawal.DataSource = TRMyTable
            Withdrawal.ClearSelection()
            myGridCount = Withdrawal.Columns.Count + 1

            SearchResult.RowCount = Withdrawal.RowCount + 1
            SearchResult.ColumnCount = myGridCount


            If Withdrawal.Columns.Count > 1 Then

                SearchResult.Columns(0).Name = Withdrawal.Columns(0).Name
                ' With one key column, every column from index 1 is a day column and gets the
                ' number format.
                For i = 1 To Withdrawal.Columns.Count - 1
                    SearchResult.Columns(i).Name = Withdrawal.Columns(i).Name
                    SearchResult.Columns(i).DefaultCellStyle.Format = "#,##0"
                    SearchResult.Columns(i).Width = 80
                Next
                SearchResult.Columns(myGridCount - 1).Name = "합계"
                SearchResult.Rows(0).Cells(0).Value = "합계"
                SearchResult.Columns(myGridCount - 1).DefaultCellStyle.Format = "#,##0"
                For k = 0 To Withdrawal.RowCount - 1
                    SearchResult.Rows(k + 1).Cells(0).Value = Withdrawal.Rows(k).Cells(0).Value
                    For j = 1 To Withdrawal.Columns.Count - 1
                        ' Accumulates column, grand and row totals in the same way as the other
                        ' pivot methods, starting at column 1.
                        SearchResult.Rows(0).Cells(j).Value += Withdrawal.Rows(k).Cells(j).Value
                        SearchResult.Rows(0).Cells(SearchResult.Columns.Count - 1).Value += Withdrawal.Rows(k).Cells(j).Value
                        SearchResult.Rows(k + 1).Cells(myGridCount - 1).Value += Withdrawal.Rows(k).Cells(j).Value
                        SearchResult.Rows(k + 1).Cells(j).Value = Withdrawal.Rows(k).Cells(j).Value
                    Next
                Next
            End If
            For j = 0 To Withdrawal.Columns.Count - 1
                SearchResult.Rows(0).Cells(j).Style.BackColor = Color.Yellow
            Next

            For k = 0 To SearchResult.RowCount - 1
                SearchResult.Rows(k).Cells(myGridCount - 1).Style.BackColor = System.Drawing.Color.FromArgb(255, 240, 240)
            Next

        End If
    End Sub


    Private Sub WithdrawalTotal_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles WithdrawalTotal.CellContentClick

    End Sub

    Private Sub WithdrawalTotal_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles WithdrawalTotal.CellMouseUp
        ' Header clicks give a row index of -1 and carry no date.
        If e.RowIndex < 0 Then Exit Sub
        ' 대리점기준_검사 picks its query from DeductionTarget, so an empty selection is rejected first.
        If DeductionTarget.Text.Trim() = "" Then
            MsgBox("지사선택이 없습니다. 항목을 선택해 주시기 바랍니다", vbCritical)
            Exit Sub
        End If

        선택일자 = WithdrawalTotal.Rows(e.RowIndex).Cells(0).Value.ToString().Trim()
        대리점기준_검사()
    End Sub

    Private Sub Search_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Search.Click
        ' "지사 항목 통계" goes straight to the three-key pivot over the whole date range, skipping the
        ' agency checks.
        If DeductionTarget.Text.Trim() = "지사 항목 통계" Then
            선택일자 = ""
            지사항목통계()
            Exit Sub
        End If
        ' Unless ReportBuilder.ItemName is the current database name, the agency is forced to the
        ' database name alone. Otherwise the user must already have chosen an agency.
        If ReportBuilder.ItemName <> GlobalState.DatabaseName Then
            DefaultAgency.Items.Clear()
            DefaultAgency.Items.Add(GlobalState.DatabaseName)
            DefaultAgency.Text = GlobalState.DatabaseName
        Else
            If DefaultAgency.Text.Trim() = "" Then
                MsgBox("센터명을 선택 바랍니다. 대리점표시 하기버튼을 클릭후 센터명을 선택바랍니다.", vbCritical)
                Exit Sub
            End If
        End If

        ' In branch mode the pivot replaces SearchResult directly; otherwise the per-date totals
        ' are loaded, and clicking one of them fills SearchResult through 대리점기준_검사.
        If ReportBuilder.FailedCount = 1 And ReportBuilder.ItemName = DefaultAgency.Text And BranchStats.Checked Then
            선택일자 = ""
            지사항목통계()

        Else
            차감종류별_합계금액보기20200302()
        End If


    End Sub
End Class
End Namespace
