' Lists prepaid delivery fees per driver over a date range, shows one driver's individual slips,
' and writes the results to Excel files and a statement workbook built from a template. The date
' range comes from the two masked boxes, which the date picker or the quarter checkboxes fill. The
' search button checks the range and calls 해당_일자_기사전표_내역보기, which fills dbg_기사이름 and recomputes
' mlngBuyongCount and mcurBuyongMoney. Clicking a driver row calls 기사_상세내역보기, which fills
' DBG_거래내역. The statement button reads the summary grid and both totals, so a search must run
' before it.
Imports System.IO
Imports System.Data.SqlClient

Namespace ZENNENO
Public Class Frm_0_통계_배달료지출증빙

    Dim S_해염_겉껍질_사이즈_리바 As String = ""
    ''' <summary>
    ''' Excel objects used only by the statement button; XL may be an already running Excel instance
    ''' picked up with GetObject.
    ''' </summary>
    Dim XL As Microsoft.Office.Interop.Excel.Application
    Dim XlSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim ExcelRange As Microsoft.Office.Interop.Excel.Range

    ''' <summary>
    ''' Summary table and adapter, refilled by 해당_일자_기사전표_내역보기 and bound to dbg_기사이름.
    ''' </summary>
    Dim dm_data_기본 As DataTable
    Dim da_data_기본 As SqlDataAdapter

    ''' <summary>
    ''' Detail table and adapter, refilled by 기사_상세내역보기 and bound to DBG_거래내역.
    ''' </summary>
    Dim dm_data As DataTable
    Dim da_data As SqlDataAdapter

    ''' <summary>
    ''' Total slip count across all summary rows; reset to zero at the start of each summary search
    ''' and written into the statement's totals row.
    ''' </summary>
    Private mlngBuyongCount As Long = 0
    ''' <summary>
    ''' Total amount (the 합계 column) across all summary rows; used for the statement's header total
    ''' and totals row, and for the average.
    ''' </summary>
    Private mcurBuyongMoney As Long = 0
    ''' <summary>
    ''' Activated sets both flags on its first run. After that, FormClosing clears the grids only if
    ''' Activated never ran.
    ''' </summary>
    Dim g_formshow As Boolean = False
    Dim b_close As Boolean = False

    Private Sub btn분기별검색_Click(sender As Object, e As EventArgs) Handles btn분기별검색.Click
        Dim D_시작일자 As Date
        Dim D_마지막일자 As Date
        Dim S_개월기간 As Integer
        Dim S_시작일자 As String
        Dim S_마지막일자 As String
        Me.Cursor = Cursors.WaitCursor
        ' The buttons are already disabled while the box is unchecked, but the handler checks
        ' again before searching.
        If chk주의내용.Checked = False Then
            MsgBox("적용 체크 박스에 체크를 해주세요!!", MsgBoxStyle.Critical)
            chk주의내용.Focus()
            Exit Sub
        End If
        '기간 체크 합시다.
        On Error Resume Next
        D_시작일자 = CDate(msk시작일자.Text)
        D_마지막일자 = CDate(msk종료일자.Text)
        ' DateDiff counts month boundaries crossed, not elapsed time, so 2024-01-01 to 2024-07-31
        ' gives 6 and passes the limit even though it covers almost seven months.
        S_개월기간 = DateDiff(DateInterval.Month, D_시작일자, D_마지막일자, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

        ' For example, 2024-01-15 to 2024-09-01 gives 8, so the end date is reset to 2024-07-15
        ' and the search continues with that range.
        If S_개월기간 > 6 Then
            MsgBox("전표검색 기간은 6개월 이하로 검색 가능합니다. 6개월이후 기간으로 설정하지 마세요!", MsgBoxStyle.Critical)
            D_마지막일자 = DateAdd("m", 6, D_시작일자)
            msk종료일자.Text = CStr(D_마지막일자)
        End If

        ' The query receives the box texts as they read now, including any end date rewritten
        ' above, not the parsed Date values.
        S_시작일자 = msk시작일자.Text
        S_마지막일자 = msk종료일자.Text

        '첫번째 디비검색하는것임.
        Call 해당_일자_기사전표_내역보기(S_시작일자, S_마지막일자)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub chk주의내용_CheckedChanged(sender As Object, e As EventArgs) Handles chk주의내용.CheckedChanged
        If chk주의내용.Checked = True Then
            btn분기별검색.Enabled = True
            btn_기사별합계엑셀.Enabled = True
            btn_기사별상세내용엑셀.Enabled = True
        Else
            btn분기별검색.Enabled = False
            btn_기사별합계엑셀.Enabled = False
            btn_기사별상세내용엑셀.Enabled = False
        End If
    End Sub

    Private Sub msk시작일자_Click(sender As Object, e As EventArgs) Handles msk시작일자.Click
        ' The picked date is written into the box in the same yyyy-MM-dd shape that the quarter
        ' checkboxes and Load use.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(msk시작일자, "0000-00-00")
    End Sub

    Private Sub msk시작일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk시작일자.MaskInputRejected
    End Sub

    Private Sub msk종료일자_Click(sender As Object, e As EventArgs) Handles msk종료일자.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(msk종료일자, "0000-00-00")
    End Sub

    Private Sub Frm_0_통계_배달료지출증빙_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim S_쿼리 As String
        Dim S_월 As String = ""
        ' Both boxes default to today, so a search with no changes covers only the current day.
        S_월 = Format(Now, "yyyy-MM-dd")

        msk시작일자.Text = S_월
        msk종료일자.Text = S_월

        S_쿼리 = "배달비 지출금액 금지 안내 사항"
        lab주의1.Text = "●배달료 지출금액은 특수사업팀에 문의 후 결제 요청 바람"
        lab주의1.Text += vbCrLf + "●배달료 지출금액은 배달이 나가는 거래처에 한해 지출 가능하며,해당거래처(사은품배달 불가)의 전표와 관계된 지출금액만 가능함"
        lab주의1.Text += vbCrLf + "●배달료 지출금액과 관계되는 거래처로 전표가 2곳이상 출고 되었을경우 1곳만 배달료 지출금액 지정가능"
    End Sub

    Private Sub dbg_기사이름_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_기사이름.CellClick
        Dim S_기사이름 As String = ""

        On Error Resume Next

        ' The header row reports RowIndex -1. Column 0 of the summary grid holds the driver's
        ' NAME_CODE, which is passed to the detail query.
        If e.RowIndex < 0 Then Exit Sub
        S_기사이름 = dbg_기사이름.CurrentRow.Cells(0).Value.ToString.Trim

        기사_상세내역보기(S_기사이름)

    End Sub

    ''' <summary>
    ''' Loads every prepaid-fee row for one driver in the current date range. Slips whose reference
    ''' code starts with '1' and slips whose code starts with '4' are combined with UNION ALL. Each
    ''' row's category comes from LOT_NO: 5 or 9 gives 나비, 10 gives 잡비, and anything else gives 기본.
    ''' </summary>
    Public Sub 기사_상세내역보기(ByVal S_기사이름 As String)
        Dim S_쿼리_배달구분 As String
        Dim S_쿼리_배달구분2 As String
        Dim S_쿼리_검색_전표구분 As String
        Dim S_시작일자 As String = ""
        Dim S_마지막일자 As String = ""
        Dim S_쿼리 As String
        S_시작일자 = msk시작일자.Text
        S_마지막일자 = msk종료일자.Text

        S_쿼리_배달구분 = vbCrLf + " ,(CASE WHEN ( A.LOT_NO = 5 OR A.LOT_NO  = 9 ) THEN '나비' " + " WHEN ( A.LOT_NO = 10 ) THEN '잡비' ELSE '기본' END ) AS 배달구분, A.NUM"
        S_쿼리_배달구분2 = vbCrLf + " ,(CASE WHEN ( A.LOT_NO = 5 OR A.LOT_NO  = 9 ) THEN '나비' " + " WHEN ( A.LOT_NO = 10 ) THEN '잡비' ELSE '기본' END ) AS 배달구분, A.NUM"
        S_쿼리_검색_전표구분 = ""
        ' When the global slip filter is on, a row is kept only if the first character of
        ' BOX_CODE_REF or BOX_CODE equals the configured slip type.
        If AppGlobals.GlobalState.SlipFilterEnabled = True Then
            S_쿼리_검색_전표구분 = vbCrLf + " AND ((LEFT(A.BOX_CODE_REF, 1) ='" + AppGlobals.GlobalState.SlipType + "') OR (LEFT(A.BOX_CODE, 1) ='" + AppGlobals.GlobalState.SlipType + "'))"
        End If

        ' Appending the time makes BETWEEN include the whole last day, so '2024-03-31' becomes
        ' '2024-03-31 23:59:59'.
        S_마지막일자 += " 23:59:59"
        S_쿼리 = " SELECT A.REQUEST_DATE AS 일자, A.BOX_CODE_REF AS BOX_CODE, A.KOR_NAME AS 거래처명 "
        S_쿼리 += vbCrLf + " , A.LOT_NO AS 순번, A.DANGA_PRICE AS 단가"
        S_쿼리 += S_쿼리_배달구분
        S_쿼리 = S_쿼리 + vbCrLf + " FROM " + AppGlobals.GlobalState.DatabaseName + ".dbo.TB_BOX_SEVERAL AS A LEFT OUTER JOIN " + AppGlobals.GlobalState.DatabaseName + ".dbo.TB_DRIVER AS B ON A.NAME_CODE = B.NAME_CODE "
        S_쿼리 = S_쿼리 + vbCrLf + "WHERE (A.REQUEST_DATE BETWEEN '" + S_시작일자 + "' AND '" + S_마지막일자 + "')"
        S_쿼리 = S_쿼리 + vbCrLf + "AND (A.BRANCH_NAME = '" + AppGlobals.GlobalState.BranchName + "') "
        S_쿼리 += vbCrLf + "AND (A.WORK_GUBUN ='1') "
        ' Single quotes in the driver code are doubled so they stay inside the SQL string literal.
        S_쿼리 = S_쿼리 + vbCrLf + "AND (A.NAME_CODE = '" + S_기사이름.Trim().Replace("'", "''") + "') "
        S_쿼리 += vbCrLf + "AND (A.BOX_CODE_REF LIKE '1%') "
        S_쿼리 += S_쿼리_검색_전표구분
        S_쿼리 += vbCrLf + "AND (A.KIND_NAME ='선불비용') "
        S_쿼리 += vbCrLf + " union ALL"
        S_쿼리 += vbCrLf + " SELECT A.REQUEST_DATE AS 일자, A.BOX_CODE_REF AS BOX_CODE, A.KOR_NAME AS 거래처명, A.LOT_NO AS 순번, A.DANGA_PRICE AS 단가"
        S_쿼리 += S_쿼리_배달구분2
        S_쿼리 = S_쿼리 + vbCrLf + " FROM " + AppGlobals.GlobalState.DatabaseName + ".dbo.TB_BOX_SEVERAL AS A LEFT OUTER JOIN " + AppGlobals.GlobalState.DatabaseName + ".dbo.TB_DRIVER AS B ON A.NAME_CODE = B.NAME_CODE "
        S_쿼리 = S_쿼리 + vbCrLf + "WHERE (A.REQUEST_DATE BETWEEN '" + S_시작일자 + "' AND '" + S_마지막일자 + "')"
        S_쿼리 = S_쿼리 + vbCrLf + "AND (A.BRANCH_NAME = '" + AppGlobals.GlobalState.BranchName + "') "
        S_쿼리 += vbCrLf + "AND (A.WORK_GUBUN ='1') "
        S_쿼리 = S_쿼리 + vbCrLf + "AND (A.NAME_CODE = '" + S_기사이름.Trim().Replace("'", "''") + "') "
        S_쿼리 += vbCrLf + "AND (A.BOX_CODE_REF LIKE '4%') "
        S_쿼리 += S_쿼리_검색_전표구분
        ' ORDER BY applies to the whole UNION and uses the output aliases; NUM is selected so that
        ' rows on the same date keep a stable order.
        S_쿼리 += vbCrLf + "AND (A.KIND_NAME ='선불비용') " + vbCrLf + "ORDER BY 일자, NUM "

        ' If the query fails, the detail grid keeps whatever it showed before.
        If DataAccess2.ServerRegistry.Server01.GetDatatable(S_쿼리, da_data, dm_data) = False Then Exit Sub

        DBG_거래내역.DataSource = dm_data

        ' Column indexes follow the SELECT order: 0 date, 1 BOX_CODE, 2 customer, 3 sequence, 4
        ' unit price, 5 category, 6 NUM.
        DBG_거래내역.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DBG_거래내역.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DBG_거래내역.Columns(4).DefaultCellStyle.Format = "#,##0"
        DBG_거래내역.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DBG_거래내역.ClearSelection()

    End Sub

    Private Sub btn_기사별합계엑셀_Click(sender As Object, e As EventArgs) Handles btn_기사별합계엑셀.Click

        ' The summary grid is written to the program folder, with today's date in the file name.
        Call App.Configuration.RecordLoader.ExportToExcel(dbg_기사이름, My.Application.Info.DirectoryPath + "\" + "기사별 합계 배달료_" + Format(Now, "yyyyMMdd") + ".xls", True)

    End Sub

    Private Sub btn_기사별상세내용엑셀_Click(sender As Object, e As EventArgs) Handles btn_기사별상세내용엑셀.Click
        Dim S_기사이름 As String = ""

        If dbg_기사이름.CurrentRow Is Nothing Then Exit Sub
        ' DBG_거래내역 is loaded only by a cell click, so the exported rows belong to the current
        ' row's driver only if that row was clicked.
        S_기사이름 = dbg_기사이름.CurrentRow.Cells(0).Value.ToString.Trim

        If S_기사이름 = "" Then Exit Sub

        Call App.Configuration.RecordLoader.ExportToExcel(DBG_거래내역, My.Application.Info.DirectoryPath + "\" + S_기사이름 + Format(Now, "yyyyMMdd") + " 기사 배달료 상세내역.xls", True)

    End Sub

    Private Sub Frm_0_통계_배달료지출증빙_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub CHK1분기_CheckedChanged(sender As Object, e As EventArgs) Handles CHK1분기.CheckedChanged

    End Sub

    ''' <summary>
    ''' Checks quarters from the fourth down to the first. Each checked quarter overwrites the start
    ''' date, but only the highest checked quarter sets the end date. For example, with Q2 and Q4
    ''' checked the range becomes 04-01 to 12-31, which includes Q3. With nothing checked, both
    ''' boxes get today. The year is always the current year.
    ''' </summary>
    Private Sub 분기_Click(sender As Object, e As EventArgs) Handles CHK1분기.Click, CHK2분기.Click, CHK3분기.Click, Chk4분기.Click
        Dim I_분기 As Integer = 0
        I_분기 = Val(Mid(sender.Name, 4, 1))

        Dim S_시작년월 As String = ""
        Dim S_마지막년월 As String = ""
        Dim S_년도 As String = Format(Now, "yyyy")

        If Chk4분기.Checked = True Then
            S_시작년월 = S_년도 + "-10-01"
            S_마지막년월 = S_년도 + "-12-31"
        End If

        If CHK3분기.Checked = True Then
            S_시작년월 = S_년도 + "-07-01"
            If S_마지막년월 <> "" Then
            Else
                S_마지막년월 = S_년도 + "-09-30"
            End If
        End If

        If CHK2분기.Checked = True Then
            S_시작년월 = S_년도 + "-04-01"
            If S_마지막년월 <> "" Then
            Else
                S_마지막년월 = S_년도 + "-06-30"
            End If
        End If

        If CHK1분기.Checked = True Then
            S_시작년월 = S_년도 + "-01-01"
            If S_마지막년월 <> "" Then
            Else
                S_마지막년월 = S_년도 + "-03-31"
            End If
        End If

        If S_시작년월 = "" Then S_시작년월 = Format(Now, "yyyy-MM-dd")
        If S_마지막년월 = "" Then S_마지막년월 = Format(Now, "yyyy-MM-dd")

        msk시작일자.Text = S_시작년월
        msk종료일자.Text = S_마지막년월

    End Sub

    Private Sub Frm_0_통계_배달료지출증빙_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Clears both grids only on the first activation; b_close then stays True, so later
        ' activations keep the loaded results.
        If b_close = False Then
            dbg_기사이름.RowCount = 0 '리스트 삭제
            DBG_거래내역.RowCount = 0
            g_formshow = True
            Application.DoEvents()
            b_close = True
        End If

    End Sub

    Private Sub Frm_0_통계_배달료지출증빙_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        On Error Resume Next

        If g_formshow = False Then
            dbg_기사이름.RowCount = 0 '리스트 삭제
            DBG_거래내역.RowCount = 0
            g_formshow = True
            Application.DoEvents()
        End If

    End Sub

    Private Sub btn_기사별합계명세서_Click(sender As Object, e As EventArgs) Handles btn_기사별합계명세서.Click
        If dbg_기사이름.RowCount < 1 Then Exit Sub

        Dim S_지점명 As String = AppGlobals.GlobalState.BranchName
        Dim S_기간 As String = msk시작일자.Text + " ~ " + msk종료일자.Text
        Dim I_행번호수 As Integer
        Dim I_Page As Integer
        Dim I_페이지합계 As Integer
        Dim S_전표 As String
        Dim 리바_앞 As String
        Dim J_로드 As Integer
        Dim I_행번호 As Integer
        Dim S_거래처명 As String

        '●엑셀변수 선언
        On Error Resume Next

        ' GetObject attaches to a running Excel if there is one. When it fails, Resume Next leaves
        ' XL as Nothing and a new instance is created.
        XL = CType(GetObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)

        If XL Is Nothing Then
            XL = New Microsoft.Office.Interop.Excel.Application
        End If

        If XL Is Nothing Then
            MessageBox.Show("Excel is not properly installed!!")
            Exit Sub
        End If

        ' The template path used below is this name followed by another ".xls". The existence
        ' check, the copy and Open all use that same path.
        Dim XL_Name As String = "기사별 배달료 지출내역_합계명세서.xls"

        '폴더 양식이 있는지 검사...탐색기 내 xls 문서지움주의관련
        If File.Exists(Application.StartupPath & "\양식\" & XL_Name & ".xls") = False Then
            ' A missing template is copied in from the shared location first; if the copy fails,
            ' no workbook is opened.
            If ScriptTools.Helpers.공통파일복사("양식\" & XL_Name & ".xls", Application.StartupPath & "\양식\" & XL_Name & ".xls") = False Then

                MessageBox.Show("Excel Form File is not exist!!", "파일 검사", MessageBoxButtons.OK)
                Exit Sub

            End If
        End If

        XlSheet = XL.Workbooks.Open(Application.StartupPath & "\양식\" & XL_Name & ".xls").ActiveSheet '양식 파일 열기 
        With XlSheet

            ' Template header layout: row 4 holds the period, row 5 the branch (column 1) and
            ' business number (column 5), row 6 the address, and row 7 the total amount.
            .Cells(5, 1) = S_지점명
            S_전표 = ""
            리바_앞 = AppGlobals.GlobalState.BusinessNumber.Replace("리바", "")
            ' A 10-character business number is split 3-2-5, so 1234567890 becomes 123-45-67890;
            ' any other length is written unchanged.
            If 리바_앞.Length = 10 Then
                S_전표 = Mid(리바_앞, 1, 3) + "-" + Mid(리바_앞, 4, 2) + "-" + Mid(리바_앞, 6, 5)
            Else
                S_전표 = AppGlobals.GlobalState.BusinessNumber
            End If

            .Cells(5, 5) = S_전표

            .Cells(4, 1) = S_기간
            .Cells(6, 1) = AppGlobals.GlobalState.CompanyAddress

            .Cells(7, 1) = Format(mcurBuyongMoney, "#,##0")

            I_Page = 0
            ' I_Page is 0, so I_페이지합계 is -25 and the exit test in the loop below never triggers;
            ' every summary row is written.
            I_페이지합계 = (I_Page - 1) * 25

            I_행번호수 = 0
            ' The template holds 25 data rows starting at row 10, with totals at row 35. For 30
            ' drivers, 5 rows are inserted at row 25, which moves the totals row to 40.
            I_행번호수 = dbg_기사이름.RowCount - 25

            If I_행번호수 > 0 Then
                For J_로드 = 1 To I_행번호수
                    .Rows(25).Insert()
                Next J_로드
            End If

            '●로드행 조정
            For I_행번호 = 0 To (dbg_기사이름.RowCount - 1)

                If I_페이지합계 + I_행번호 > (dbg_기사이름.RowCount - 1) Then Exit For

                ' Statement columns come from summary grid columns in this order: 0 driver code, 1
                ' count and 2 basic amount joined with two spaces, 3 나비, 4 잡비, 5 total.
                .Cells(10 + I_행번호, 1) = dbg_기사이름.Rows(I_행번호).Cells(0).Value.ToString.Trim() '일자

                S_거래처명 = dbg_기사이름.Rows(I_행번호).Cells(1).Value.ToString.Trim() + "  " + dbg_기사이름.Rows(I_행번호).Cells(2).Value.ToString.Trim()

                ' Column 2 is left blank when the joined text holds nothing but "NULL" and spaces.
                If S_거래처명.Replace("NULL", "").Trim = "" Then
                Else
                    .Cells(10 + I_행번호, 2) = S_거래처명
                End If

                .Cells(10 + I_행번호, 5) = dbg_기사이름.Rows(I_행번호).Cells(3).Value.ToString.Trim()
                .Cells(10 + I_행번호, 6) = dbg_기사이름.Rows(I_행번호).Cells(4).Value.ToString.Trim()
                .Cells(10 + I_행번호, 7) = dbg_기사이름.Rows(I_행번호).Cells(5).Value.ToString.Trim()

            Next I_행번호

            If I_행번호수 > 0 Then

                ' When rows were inserted, the totals row is 10 + row count. It holds the total
                ' count, the integer average (Int of money over count, e.g. 1,234,000 over 100
                ' gives 12340), and the total amount. The average is skipped when the count is
                ' zero.
                .Cells(10 + dbg_기사이름.RowCount, 3) = mlngBuyongCount
                If mlngBuyongCount <> 0 Then
                    .Cells(10 + dbg_기사이름.RowCount, 4) = Int(mcurBuyongMoney / mlngBuyongCount)
                End If
                .Cells(10 + dbg_기사이름.RowCount, 5) = mcurBuyongMoney

            Else
                .Cells(35, 3) = mlngBuyongCount
                If mlngBuyongCount <> 0 Then
                    .Cells(35, 4) = Int(mcurBuyongMoney / mlngBuyongCount)
                End If
                .Cells(35, 5) = mcurBuyongMoney
            End If

        End With

        ' Excel is made visible before saving, so the user sees the workbook left open after the
        ' save.
        XL.Visible = True

        ' The filled sheet is saved to the program folder under the branch name and today's date;
        ' the template itself is not overwritten.
        XlSheet.SaveAs(My.Application.Info.DirectoryPath & "\기사별 배달료 지출내역_합계명세서_" & S_지점명 & Format(Now, "yyyyMMdd") & ".xls")

    End Sub

    ''' <summary>
    ''' Builds one row per driver from the same two-part UNION that the detail view uses. The outer
    ''' query groups by NAME_CODE and sums the unit price per category with CASE on the derived 배달구분
    ''' column, plus a grand total. Rows are ordered by total, descending, then by driver code.
    ''' </summary>
    Public Sub 해당_일자_기사전표_내역보기(ByVal S_시작일자 As String, ByVal S_종료일자 As String)
        Dim SERVER_CONNECTION As New SqlConnection
        Dim WAIT_RS As SqlDataReader = Nothing
        Dim S_쿼리_배달구분 As String
        Dim S_쿼리_배달구분2 As String
        Dim S_쿼리_검색_전표구분 As String
        Dim S_쿼리 As String
        Dim I_건수 As Integer

        ' The totals are reset before the query, so a failed query leaves them at zero while the
        ' grid still shows its previous rows.
        mlngBuyongCount = 0
        mcurBuyongMoney = 0

        S_쿼리_배달구분 = vbCrLf + " ,(CASE WHEN ( A.LOT_NO = 5 OR A.LOT_NO  = 9 ) THEN '나비' " + " WHEN ( A.LOT_NO = 10 ) THEN '잡비' ELSE '기본' END ) AS 배달구분"
        S_쿼리_배달구분2 = vbCrLf + " ,(CASE WHEN ( A.LOT_NO = 5 OR A.LOT_NO  = 9 ) THEN '나비' " + " WHEN ( A.LOT_NO = 10 ) THEN '잡비' ELSE '기본' END ) AS 배달구분"
        S_쿼리_검색_전표구분 = ""
        If AppGlobals.GlobalState.SlipFilterEnabled = True Then
            S_쿼리_검색_전표구분 = vbCrLf + " AND ((LEFT(A.BOX_CODE_REF, 1) ='" + AppGlobals.GlobalState.SlipType + "') OR (LEFT(A.BOX_CODE, 1) ='" + AppGlobals.GlobalState.SlipType + "'))"
        End If

        S_종료일자 += " 23:59:59"
        S_쿼리 = " SELECT T.NAME_CODE AS 기사, COUNT(*) AS 건수"
        S_쿼리 += vbCrLf + " , SUM(CASE WHEN T.배달구분 = '기본' THEN T.단가 ELSE 0 END) AS 기본"
        S_쿼리 += vbCrLf + " , SUM(CASE WHEN T.배달구분 = '나비' THEN T.단가 ELSE 0 END) AS 나비"
        S_쿼리 += vbCrLf + " , SUM(CASE WHEN T.배달구분 = '잡비' THEN T.단가 ELSE 0 END) AS 잡비"
        S_쿼리 += vbCrLf + " , SUM(T.단가) AS 합계"
        S_쿼리 += vbCrLf + " FROM ( SELECT A.NAME_CODE, A.REQUEST_DATE AS 일자"
        S_쿼리 += vbCrLf + " , A.LOT_NO AS 순번, A.DANGA_PRICE AS 단가"
        S_쿼리 += S_쿼리_배달구분
        S_쿼리 = S_쿼리 + vbCrLf + " FROM " + AppGlobals.GlobalState.DatabaseName + ".dbo.TB_BOX_SEVERAL AS A LEFT OUTER JOIN " + AppGlobals.GlobalState.DatabaseName + ".dbo.TB_DRIVER AS B ON A.NAME_CODE = B.NAME_CODE "
        S_쿼리 = S_쿼리 + vbCrLf + "WHERE (A.REQUEST_DATE BETWEEN '" + S_시작일자 + "' AND '" + S_종료일자 + "')"
        S_쿼리 = S_쿼리 + vbCrLf + "AND (A.BRANCH_NAME = '" + AppGlobals.GlobalState.BranchName + "') "
        S_쿼리 += vbCrLf + "AND (A.WORK_GUBUN ='1') "
        S_쿼리 += vbCrLf + "AND (A.BOX_CODE_REF LIKE '1%') "
        S_쿼리 += S_쿼리_검색_전표구분
        S_쿼리 += vbCrLf + "AND (A.KIND_NAME ='선불비용') "
        S_쿼리 += vbCrLf + " union ALL"
        S_쿼리 += vbCrLf + " SELECT A.NAME_CODE, A.REQUEST_DATE AS 일자, A.LOT_NO AS 순번, A.DANGA_PRICE AS 단가"
        S_쿼리 += S_쿼리_배달구분2
        S_쿼리 = S_쿼리 + vbCrLf + " FROM " + AppGlobals.GlobalState.DatabaseName + ".dbo.TB_BOX_SEVERAL AS A LEFT OUTER JOIN " + AppGlobals.GlobalState.DatabaseName + ".dbo.TB_DRIVER AS B ON A.NAME_CODE = B.NAME_CODE "
        S_쿼리 = S_쿼리 + vbCrLf + "WHERE (A.REQUEST_DATE BETWEEN '" + S_시작일자 + "' AND '" + S_종료일자 + "')"
        S_쿼리 = S_쿼리 + vbCrLf + "AND (A.BRANCH_NAME = '" + AppGlobals.GlobalState.BranchName + "') "
        S_쿼리 += vbCrLf + "AND (A.WORK_GUBUN ='1') "
        S_쿼리 += vbCrLf + "AND (A.BOX_CODE_REF LIKE '4%') "
        S_쿼리 += S_쿼리_검색_전표구분
        S_쿼리 += vbCrLf + "AND (A.KIND_NAME ='선불비용') "
        S_쿼리 += vbCrLf + ") AS T "
        S_쿼리 += vbCrLf + "GROUP BY T.NAME_CODE "
        ' Each group has at least one row, so this condition holds for every group.
        S_쿼리 += vbCrLf + "HAVING (COUNT(*) > 0) "
        S_쿼리 += vbCrLf + "ORDER BY 합계 DESC"
        S_쿼리 += vbCrLf + ", T.NAME_CODE "

        If DataAccess2.ServerRegistry.Server01.GetDatatable(S_쿼리, da_data_기본, dm_data_기본) = False Then Exit Sub

        ' The average column is added as text, so it stores the already formatted value written in
        ' the loop below.
        If Not dm_data_기본.Columns.Contains("평균") Then dm_data_기본.Columns.Add("평균", GetType(String))
        dbg_기사이름.DataSource = dm_data_기본

        ' Column indexes follow the result: 0 driver, 1 count, 2 basic, 3 나비, 4 잡비, 5 total, 6
        ' average.
        dbg_기사이름.Columns(3).Width = 70
        dbg_기사이름.Columns(4).Width = 90
        dbg_기사이름.Columns(5).Width = 60
        dbg_기사이름.Columns(6).Width = 60
        dbg_기사이름.Columns(2).DefaultCellStyle.Format = "#,##0"
        dbg_기사이름.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbg_기사이름.Columns(2).Width = 70
        dbg_기사이름.Columns(3).DefaultCellStyle.Format = "#,##0"
        dbg_기사이름.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dbg_기사이름.Columns(1).Width = 50
        dbg_기사이름.Columns(4).DefaultCellStyle.Format = "#,##0"
        dbg_기사이름.Columns(5).DefaultCellStyle.Format = "#,##0"

        ' mlngBuyongCount sums column 1 and mcurBuyongMoney sums column 5 over every row. Both
        ' feed the statement.
        If dbg_기사이름.RowCount > 0 Then
            Dim I As Integer
            For I = 0 To dbg_기사이름.RowCount - 1
                I_건수 = dbg_기사이름.Rows(I).Cells(1).Value
                ' The per-driver average is total divided by count; for example, 150,000 over 12
                ' gives 12,500. Rows with a count of zero get no average but are still added to
                ' the totals.
                If I_건수 > 0 Then
                    dbg_기사이름.Rows(I).Cells(6).Value = Format(dbg_기사이름.Rows(I).Cells(5).Value / dbg_기사이름.Rows(I).Cells(1).Value, "#,##0")
                End If
                mlngBuyongCount = mlngBuyongCount + I_건수
                mcurBuyongMoney = mcurBuyongMoney + dbg_기사이름.Rows(I).Cells(5).Value
            Next I
        End If
        dbg_기사이름.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbg_기사이름.Columns(0).Width = 60

        ' ClearSelection removes the highlight so no row appears chosen until the user clicks one,
        ' which then loads that driver's detail.
        dbg_기사이름.ClearSelection()

    End Sub
End Class
End Namespace
