' Lists point charge and pay records for a date range by running three queries against
' ServerRegistry.Server01 and merging them into one grid. Each query joins a point table to
' BT_USER_D000 for the user name. The Load handler fills both masked date boxes with today, and
' clicking either box opens a date picker. The view button calls 충전내역읽어오기, which checks the dates,
' loads each result into a hidden staging grid, then copies every staged row into StoreChargeGrid
' with a source label.
Imports System.Windows.Forms
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2
Imports DatePicking
Imports ServerLauncher

Namespace ZENNENO
Public Class frm_0_통계_대리점충전내역보기
    ''' <summary>
    ''' Adapter and table pairs, one per query, are kept on the form so GetDatatable can fill them
    ''' and each staging grid can bind to the filled table. The 상점On이력료 pair holds the third query's
    ''' result.
    ''' </summary>
    Dim dta상점On이력료 As SqlClient.SqlDataAdapter
    Dim dtb상점On이력료 As DataTable
    Dim dta대리점결제내역 As SqlClient.SqlDataAdapter
    Dim dtb대리점결제내역 As DataTable
    Dim dta대리점충전내역 As SqlClient.SqlDataAdapter
    Dim dtb대리점충전내역 As DataTable
    Private Sub btn충전내역보기_Click(sender As Object, e As EventArgs) Handles ViewHistoryButton.Click
        충전내역읽어오기()

    End Sub

    ''' <summary>
    ''' Public, so other code can refresh the view without the button. The steps must run in order:
    ''' dates, range strings, three queries, then the merge, because the merge reads the staging
    ''' grids' RowCount.
    ''' </summary>
    Public Sub 충전내역읽어오기()
        Dim sSql As String
        ' From here any runtime error, such as calling ToString on a missing cell value, skips to
        ' the next statement instead of leaving the method, so the grid can end up partly filled.
        On Error Resume Next
        On Error Resume Next

        Dim dtStrt As Date
        Dim dtEnd As Date
        If Not IsDate(StartDateBox.Text) OrElse Not IsDate(EndDateBox.Text) Then
            MsgBox("날짜가 올바르지 않습니다.", vbCritical)
            Exit Sub
        End If
        dtStrt = CDate(StartDateBox.Text)
        dtEnd = CDate(EndDateBox.Text)

        Dim nMinisDate As Integer
        ' Whole days from start to end. For example, dates 40 days apart give 40, which is more
        ' than 31, so after the message the end is reset to the start plus one day and the query
        ' still runs. An end before the start gives a negative count and passes unchanged.
        nMinisDate = DateDiff(DateInterval.Day, dtStrt, dtEnd)
        If nMinisDate > 31 Then      '2017-02-28
            MsgBox("조회일은 월 이내의 기간만 가능합니다.", vbCritical)
            dtEnd = DateAdd("d", 1, dtStrt)
        End If

        Dim str1 As String
        Dim str2 As String
        ' Both strings start as the start date. Whatever they hold after BuildSuffixedPair becomes
        ' the lower and upper bound of every BETWEEN below.
        str1 = CStr(dtStrt)
        str2 = CStr(dtStrt)
        RecordLoader.BuildSuffixedPair(CStr(dtStrt), CStr(dtEnd), str1, str2)

        GlobalState.ProgressText = "대리점충전내역"
        Call ServerSetup.Configure()

        'MAKE SQL
        sSql = ""
        ' All three queries return the same seven columns in the same order. The merge loops read
        ' cells 0 to 6 by position, so reordering this list changes what lands in each output
        ' column.
        sSql = "SELECT  USRP.F_USER_ID, U.F_NAME, USRP.F_PAY_DATETIME, "
        sSql += "       USRP.F_IN_OUT, USRP.F_AMOUNT, USRP.F_DESCRIPTION, USRP.F_TOTAL"
        sSql += " FROM  (SELECT F_USER_ID, F_PAY_DATETIME, F_IN_OUT, F_AMOUNT, F_DESCRIPTION, F_TOTAL FROM BT_USER_POINT_CHARGE_D000 "
        ' The bounds are spliced into the SQL as quoted text. BETWEEN includes both ends.
        sSql += " WHERE   F_PAY_DATETIME between '" + str1 + "' AND '" + str2 + "' ) USRP"
        sSql += " LEFT OUTER JOIN BT_USER_D000 U ON U.F_USER_ID = USRP.F_USER_ID"

        ' The hidden grids are staging tables only. Each grid is cleared before its query, so a
        ' failed query leaves it empty.
        Server1Grid.DataSource = Nothing
        If ServerRegistry.Server01.GetDatatable(sSql, dta대리점충전내역, dtb대리점충전내역) Then    '2017-02-28
            Server1Grid.DataSource = dtb대리점충전내역
        End If

        GlobalState.ProgressText = "대리점결제내역"
        Call ServerSetup.Configure()
        sSql = ""
        sSql = "SELECT  USRPY.F_USER_ID, U.F_NAME, USRPY.F_PAY_DATETIME, "
        sSql += "       USRPY.F_IN_OUT, USRPY.F_AMOUNT, USRPY.F_DESCRIPTION, USRPY.F_TOTAL"
        sSql += " FROM  (SELECT F_USER_ID, F_PAY_DATETIME, F_IN_OUT, F_AMOUNT, F_DESCRIPTION, F_TOTAL FROM BT_USER_POINT_PAY_D000 "
        sSql += " WHERE   F_PAY_DATETIME between '" + str1 + "' AND '" + str2 + "' ) USRPY"
        sSql += " LEFT OUTER JOIN BT_USER_D000 U ON U.F_USER_ID = USRPY.F_USER_ID"

        Server2Grid.DataSource = Nothing
        If ServerRegistry.Server01.GetDatatable(sSql, dta대리점결제내역, dtb대리점결제내역) Then    '2017-02-28
            Server2Grid.DataSource = dtb대리점결제내역
        End If


        GlobalState.ProgressText = "evdavik(부담)내역"
        Call ServerSetup.Configure()

        sSql = ""
        sSql = "SELECT  USRPC.F_USER_ID, U.F_NAME, USRPC.F_PAY_DATETIME, "
        sSql += "       USRPC.F_IN_OUT, USRPC.F_AMOUNT, USRPC.F_DESCRIPTION, USRPC.F_TOTAL"
        ' This query reads BT_ADPD_ADVR_POINT_CHARGE_D000 and ends up under the "서버3" label in the
        ' merged grid.
        sSql += " FROM  (SELECT F_USER_ID, F_PAY_DATETIME, F_IN_OUT, F_AMOUNT, F_DESCRIPTION, F_TOTAL FROM BT_ADPD_ADVR_POINT_CHARGE_D000 "
        sSql += " WHERE   F_PAY_DATETIME between '" + str1 + "' AND '" + str2 + "' ) USRPC"
        sSql += " LEFT OUTER JOIN BT_USER_D000 U ON U.F_USER_ID = USRPC.F_USER_ID"

        Server3Grid.DataSource = Nothing
        If ServerRegistry.Server01.GetDatatable(sSql, dta상점On이력료, dtb상점On이력료) Then    '2017-02-28
            Server3Grid.DataSource = dtb상점On이력료
        End If


        '각 서버  +
        Dim TotalLength As Integer
        TotalLength = 0
        ' The output is sized once to hold every staged row. For example, 3, 2 and 0 rows give 5
        ' rows: the server 1 rows fill indexes 0 to 2 and the server 2 rows fill 3 to 4.
        TotalLength = Server1Grid.RowCount + Server2Grid.RowCount + Server3Grid.RowCount
        StoreChargeGrid.RowCount = TotalLength

        Dim TotalCnt As Integer
        Dim tmpID As String
        Dim tmpNum As Long
        Dim tmpTotal As Long
        TotalCnt = 0
        tmpID = ""
        tmpNum = 0
        tmpTotal = 0

        ' TotalCnt runs on across all three loops, so each source appends after the one before it.
        ' Output cells 1 to 6 take source columns 0 to 4 and 6 (id, name, datetime, F_IN_OUT,
        ' F_AMOUNT, F_TOTAL), and F_DESCRIPTION is not copied.
        For i = 0 To Server1Grid.RowCount - 1
            StoreChargeGrid.Rows(TotalCnt).Cells(0).Value = "서버1"

            tmpID = Server1Grid.Rows(i).Cells(0).Value.ToString
            ' Only this loop converts cells 3 and 6 with CLng; the other two copy the raw values.
            tmpNum = CLng(Server1Grid.Rows(i).Cells(3).Value)
            tmpTotal = CLng(Server1Grid.Rows(i).Cells(6).Value)

            StoreChargeGrid.Rows(TotalCnt).Cells(1).Value = tmpID
            StoreChargeGrid.Rows(TotalCnt).Cells(2).Value = Server1Grid.Rows(i).Cells(1).Value.ToString
            StoreChargeGrid.Rows(TotalCnt).Cells(3).Value = Server1Grid.Rows(i).Cells(2).Value.ToString
            StoreChargeGrid.Rows(TotalCnt).Cells(4).Value = tmpNum
            StoreChargeGrid.Rows(TotalCnt).Cells(5).Value = Server1Grid.Rows(i).Cells(4).Value.ToString
            StoreChargeGrid.Rows(TotalCnt).Cells(6).Value = tmpTotal
            TotalCnt = TotalCnt + 1

        Next

        For i = 0 To Server2Grid.RowCount - 1
            StoreChargeGrid.Rows(TotalCnt).Cells(0).Value = "서버2"
            StoreChargeGrid.Rows(TotalCnt).Cells(1).Value = Server2Grid.Rows(i).Cells(0).Value.ToString
            StoreChargeGrid.Rows(TotalCnt).Cells(2).Value = Server2Grid.Rows(i).Cells(1).Value.ToString
            StoreChargeGrid.Rows(TotalCnt).Cells(3).Value = Server2Grid.Rows(i).Cells(2).Value.ToString
            ' F_IN_OUT and F_TOTAL keep their database values here instead of being converted.
            StoreChargeGrid.Rows(TotalCnt).Cells(4).Value = Server2Grid.Rows(i).Cells(3).Value
            StoreChargeGrid.Rows(TotalCnt).Cells(5).Value = Server2Grid.Rows(i).Cells(4).Value.ToString
            StoreChargeGrid.Rows(TotalCnt).Cells(6).Value = Server2Grid.Rows(i).Cells(6).Value
            TotalCnt = TotalCnt + 1

        Next

        For i = 0 To Server3Grid.RowCount - 1
            StoreChargeGrid.Rows(TotalCnt).Cells(0).Value = "서버3"
            StoreChargeGrid.Rows(TotalCnt).Cells(1).Value = Server3Grid.Rows(i).Cells(0).Value.ToString
            StoreChargeGrid.Rows(TotalCnt).Cells(2).Value = Server3Grid.Rows(i).Cells(1).Value.ToString
            StoreChargeGrid.Rows(TotalCnt).Cells(3).Value = Server3Grid.Rows(i).Cells(2).Value.ToString
            StoreChargeGrid.Rows(TotalCnt).Cells(4).Value = Server3Grid.Rows(i).Cells(3).Value
            StoreChargeGrid.Rows(TotalCnt).Cells(5).Value = Server3Grid.Rows(i).Cells(4).Value.ToString
            StoreChargeGrid.Rows(TotalCnt).Cells(6).Value = Server3Grid.Rows(i).Cells(6).Value


            TotalCnt = TotalCnt + 1

        Next

        '사양포맷설정

        StoreChargeGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The "#,##0" format adds group separators and drops decimals. It applies only to cells
        ' holding numbers, so columns 4 and 6 are styled, while column 5 holds the amount as a
        ' string.
        StoreChargeGrid.Columns(4).DefaultCellStyle.Format = "#,##0"

        StoreChargeGrid.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        StoreChargeGrid.Columns(6).DefaultCellStyle.Format = "#,##0"
    End Sub

    Private Sub msk충전시작_click(sender As Object, e As EventArgs) Handles StartDateBox.Click
        ' The "0000-00-00" mask matches the yyyy-MM-dd text that Load writes, so IsDate can read
        ' the box later.
        DatePickerHelper.PickDateIntoMaskedBox(StartDateBox, "0000-00-00")
    End Sub

    Private Sub msk충전시작_mask거절(sender As Object, e As MaskInputRejectedEventArgs) Handles StartDateBox.MaskInputRejected

    End Sub
    Private Sub msk충전종료_click(sender As Object, e As EventArgs) Handles EndDateBox.Click
        DatePickerHelper.PickDateIntoMaskedBox(EndDateBox, "0000-00-00")
    End Sub

    ''' <summary>
    ''' Both boxes start at today, so the default range is one day.
    ''' </summary>
    Private Sub frmUserRIG여부DBManagerRenew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim str날짜 As String
        str날짜 = Format(Now, "yyyy-MM-dd")
        StartDateBox.Text = str날짜
        EndDateBox.Text = str날짜
    End Sub
End Class
End Namespace
