Namespace ZENNENO
Public Class frm_SMS충전하기
    Dim dt기본 As DataTable
    Dim da기본 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Filled by GetDatatable in 대리점리스트읽어오기 and bound to AgencyGrid, whose first column supplies
    ''' the agency name that the other queries filter on.
    ''' </summary>
    Dim dt대리점 As DataTable
    Dim da대리점 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Holds the tb_point rows for the selected agency and date range, bound to ChargeHistoryGrid.
    ''' </summary>
    Dim dt포인트 As DataTable
    Dim da포인트 As SqlClient.SqlDataAdapter
#Region " 폼 설정 "
    Const 시작행번호 As Integer = 8
    Const 그리드수 As Integer = 9
    Dim glb그리드폭(그리드수) As Integer
    Dim glb전체행수(그리드수 + 1) As Integer
#End Region

    ''' <summary>
    ''' Ten saved column widths (indices 0 to 9) are read, written and applied by the loops below;
    ''' the array declared next has one spare slot.
    ''' </summary>
    Const glbMAXCOUNT = 9
    Dim glb컬럼폭(glbMAXCOUNT + 1) As Integer
    Private glb대리점명 As String
    Private glb대리점코드 As String

    ''' <summary>
    ''' Balance of the selected agency, set by 대리점잔액읽어오기; 충전하기 uses it both to reject an overdraw
    ''' and to compute the balance stored with the new row.
    ''' </summary>
    Dim glb합계금액 As Long
    ''' <summary>
    ''' Both date boxes start at the first 10 characters of the server's date-time. Saved widths are
    ''' loaded before 기본내용읽기 so that dbg충전내역size조정 applies them when the history is shown.
    ''' </summary>
    Private Sub frm_SMS충전하기_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dtServetime As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime
        Dim dt년월일 As String = Strings.Left(dtServetime, 10)
        StartDateBox.Text = dt년월일
        EndDateBox.Text = dt년월일
        App.Configuration.RecordLoader.FillComboWithNonEmptyValues(AgencyComboBox)

        GridSize읽어오기()

        If AppGlobals.GlobalState.UserType = "총판" Then
            AgencyComboBox.Visible = True
        End If
        기본내용읽기()
    End Sub


    ''' <summary>
    ''' The balance is read with the agency name already in DatabaseName, and only then does
    ''' DatabaseName take the grid's current row for the history. Under On Error Resume Next, a grid
    ''' with no current row leaves DatabaseName unchanged.
    ''' </summary>
    Public Sub 기본내용읽기()
        On Error Resume Next
        Call 대리점리스트읽어오기()
        Call 대리점잔액읽어오기()
        AppGlobals.GlobalState.DatabaseName = AgencyGrid.CurrentRow.Cells(0).Value.ToString
        Call 포인트내역보기()
    End Sub

    ''' <summary>
    ''' If the query fails or returns no rows, the widths and formats are not applied. Column 1 is
    ''' right-aligned and shown in C0 (currency, no decimals).
    ''' </summary>
    Public Sub 대리점리스트읽어오기()
        On Error Resume Next

        Dim iR As Integer
        Dim sSQL As String
        sSQL = ""
        sSQL = "SELECT   "
        sSQL = sSQL & "대리점명 as 대리점명, "
        sSQL = sSQL & "대리점코드 as 대리점코드 "
        sSQL = sSQL & "FROM tb_sms_member;"
        If DataAccess2.ServerRegistry.Database.GetDatatable(sSQL, da대리점, dt대리점) = False Then
            Exit Sub
        End If

        AgencyGrid.DataSource = dt대리점
        iR = AgencyGrid.RowCount
        If iR < 1 Then Exit Sub
        AgencyGrid.Columns(0).Width = 100
        AgencyGrid.Columns(1).Width = 100
        AgencyGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        AgencyGrid.Columns(1).DefaultCellStyle.Format = "C0"
    End Sub

    ''' <summary>
    ''' An empty agency name exits before any query, so nothing is shown until an agency is chosen.
    ''' </summary>
    Public Sub 포인트내역보기()
        On Error Resume Next

        If AppGlobals.GlobalState.DatabaseName = "" Then
            Exit Sub
        End If

        Dim dtS1 As String
        Dim dtS2 As String
        Dim iR As Integer


        ' The lower bound depends on the clock. Run at 05:30 with start date D, it becomes "D
        ' 07:00:00"; at 14:00 it becomes "D 00:00:00".
        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            dtS2 = StartDateBox.Text & " 07:00:00"

        Else
            dtS2 = StartDateBox.Text & " 00:00:00"

        End If
        ' The upper bound is midnight after the end date, so records from the whole end day fall
        ' inside the range. The date text comes from DateAdd, so its format follows the machine's
        ' culture.
        dtS1 = DateAdd("D", 1, EndDateBox.Text) & " 00:00:00"

        Dim strSql As String
        strSql = ""

        strSql = "SELECT    '" & dtS1 & "'"
        strSql = strSql & ",'" & dtS2 & "'"

        AppGlobals.GlobalState.SqlText = ""
        AppGlobals.GlobalState.SqlText = "SELECT   * "
        ' The query is built in the shared SqlText, and single quotes in the agency name are
        ' doubled.
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " FROM tb_point WHERE DAEREE_NM = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "
        ' BETWEEN includes both bounds, so a record stamped exactly at midnight after the end date
        ' is also returned.
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " AND ( est_datetime  BETWEEN '" & dtS2 & " ' AND '" & dtS1 & "') "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "  ORDER BY idx;"

        If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.SqlText, da포인트, dt포인트) = False Then
            MessageBox.Show("오류1")
            Exit Sub
        End If

        ChargeHistoryGrid.DataSource = dt포인트
        iR = ChargeHistoryGrid.RowCount
        If iR < 1 Then Exit Sub

        ' Saved widths and the G0 formats for columns 3 and 4 are applied only when rows exist.
        Call dbg충전내역size조정()
        ChargeHistoryGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ChargeHistoryGrid.Columns(3).DefaultCellStyle.Format = "G0"

        ChargeHistoryGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ChargeHistoryGrid.Columns(4).DefaultCellStyle.Format = "G0"
    End Sub

    ''' <summary>
    ''' The label and glb합계금액 are cleared first, so an agency with no tb_sms_member row shows and
    ''' uses a balance of 0.
    ''' </summary>
    Public Sub 대리점잔액읽어오기()
        Dim SqConn As New SqlClient.SqlConnection
        Dim DR As SqlClient.SqlDataReader = Nothing
        Dim iR As Integer = 0
        Dim sSQL As String
        sSQL = ""
        sSQL = "SELECT tpoint  "
        sSQL = sSQL & "FROM tb_sms_member where 대리점명 = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"
        sSQL = sSQL & ";"
        BalanceLabel.Text = "" : glb합계금액 = 0
        DataAccess2.ServerRegistry.Database.GetReader(SqConn, sSQL, DR)

        If DR.Read Then
            glb합계금액 = DR("tpoint")
        End If
        BalanceLabel.Text = Format(glb합계금액, "#,##0")

        DataAccess2.ServerRegistry.Database.CloseReader(SqConn, DR)
    End Sub

    ''' <summary>
    ''' Hide keeps the form instance and its loaded state for the next Show.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Val reads the amount with commas removed, so non-numeric text gives 0 and is rejected.
    ''' Negative amounts pass if the balance stays at or above zero. With a balance of 1,000, an
    ''' amount of -1,500 is refused, while -800 is accepted and stores 200.
    ''' </summary>
    Public Sub 충전하기()
        Dim Sn1 As String
        Dim lngNum As Long
        lngNum = Val(AmountInput.TextNoComma)

        If glb합계금액 + lngNum < 0 Then
            MsgBox("충전 금액이 맞지 않습니다 !", vbCritical)
            Exit Sub
        ElseIf lngNum = 0 Then
            MsgBox("충전 금액이 맞지 않습니다 !", vbCritical)
            Exit Sub
        End If

        Sn1 = DataAccess2.ServerRegistry.Database.GetSqlDateTime()

        AppGlobals.GlobalState.SqlText = ""
        AppGlobals.GlobalState.SqlText = "INSERT INTO "
        ' Values map positionally to this column list: server time, agency name, the fixed method
        ' text, amount, memo, agency name again, current user and new balance.
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "tb_point(est_datetime,DAEREE_NM,pay_method,pvalue,bigo,ingubun,yyyymm,xyes) "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " VALUES "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "( '" & Sn1 & "',"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "'" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "',"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "'개별충전',"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & lngNum & ","
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "'" & Replace(MemoTextBox.Text, "'", "''") & "',"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "'" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "',"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "'" & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & "',"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & lngNum + glb합계금액 & ")"

        ' A return of -1 is treated as failure and leaves the inputs filled for a retry. Any other
        ' result clears them.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
            AmountInput.Text = ""
            MemoTextBox.Text = ""
        Else
            MsgBox("오류 1-0 전산실 문의요망!", vbCritical)
        End If
    End Sub

    ''' <summary>
    ''' The reload after charging refreshes glb합계금액, so the next charge checks against the balance
    ''' as it stands in the database.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles ChargeButton.Click
        If AgencyComboBox.Text = "" Then
            MsgBox("총판 선택하세요!", vbCritical)
            Exit Sub
        End If

        충전하기()
        기본내용읽기()

    End Sub

    ''' <summary>
    ''' Each width change is stored and the whole file is rewritten at once. Widths set by
    ''' dbg충전내역size조정 that differ from the current width raise this event too.
    ''' </summary>
    Private Sub dbg충전내역_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles ChargeHistoryGrid.ColumnWidthChanged
        glb컬럼폭(e.Column.Index) = ChargeHistoryGrid.Columns(e.Column.Index).Width
        GridSize저장하기()
    End Sub

    ''' <summary>
    ''' Widths under 20, including the zeros left when no file was read, fall back to 100. Columns
    ''' the grid does not have are skipped under On Error Resume Next.
    ''' </summary>
    Public Sub dbg충전내역size조정()
        On Error Resume Next

        Dim iR As Integer = 0
        For iR = 0 To glbMAXCOUNT
            If glb컬럼폭(iR) < 20 Then glb컬럼폭(iR) = 100
            ChargeHistoryGrid.Columns(iR).Width = glb컬럼폭(iR)
        Next
    End Sub

    ''' <summary>
    ''' Reads ten values from GridSz.SMS충전하기 in the application folder, using file number 1. If the
    ''' file is missing, the error is ignored and the widths stay at their current values.
    ''' </summary>
    Public Sub GridSize읽어오기()
        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & "\GridSz.SMS충전하기", OpenMode.Input)
        Dim iR As Integer = 0
        For iR = 0 To glbMAXCOUNT
            Input(1, glb컬럼폭(iR))
        Next
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Write emits values in the comma-separated form that Input in GridSize읽어오기 reads back in the
    ''' same order.
    ''' </summary>
    Public Sub GridSize저장하기()
        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & "\GridSz.SMS충전하기", OpenMode.Output)
        Dim iR As Integer = 0
        For iR = 0 To glbMAXCOUNT
            Write(1, glb컬럼폭(iR))
        Next
        FileClose(1)
    End Sub

    Private Sub cmb거래명_SelectedIndexChanged(sender As Object, e As EventArgs)
        AppGlobals.GlobalState.DatabaseName = AgencyComboBox.Text
        기본내용읽기()
    End Sub

    Private Sub dbg그룹보기_RowStateChanged(sender As Object, e As DataGridViewRowStateChangedEventArgs)
        On Error Resume Next

    End Sub

    ''' <summary>
    ''' Setting the combo text to a different value also raises TextChanged, which reloads the same
    ''' history and balance.
    ''' </summary>
    Private Sub dbg그룹보기_SelectionChanged(sender As Object, e As EventArgs) Handles AgencyGrid.SelectionChanged
        On Error Resume Next
        AppGlobals.GlobalState.DatabaseName = AgencyGrid.CurrentRow.Cells(0).Value.ToString
        AgencyComboBox.Text = AppGlobals.GlobalState.DatabaseName
        포인트내역보기()
        대리점잔액읽어오기()
    End Sub

    Private Sub btn확인_Click(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        기본내용읽기()
    End Sub

    Private Sub cmbcall종류_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles AgencyComboBox.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Every change to the text, including each keystroke, re-queries the history and balance for
    ''' that name.
    ''' </summary>
    Private Sub cmb대리점명_TextChanged(sender As Object, e As EventArgs) Handles AgencyComboBox.TextChanged
        AppGlobals.GlobalState.DatabaseName = AgencyComboBox.Text
        포인트내역보기()
        대리점잔액읽어오기()
    End Sub

    Private Sub btn내역보기_Click(sender As Object, e As EventArgs) Handles ViewHistoryButton.Click
        기본내용읽기()
    End Sub

    Private Sub msk검색시작일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles StartDateBox.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Double-clicking opens the date picker, and the chosen date is written into the box.
    ''' </summary>
    Private Sub msk검색시작일자_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles StartDateBox.MouseDoubleClick

        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(StartDateBox, "")
    End Sub

    Private Sub msk종료일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles EndDateBox.MaskInputRejected

    End Sub

    Private Sub msk종료일자_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles EndDateBox.MouseDoubleClick
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(EndDateBox, "")
    End Sub

    Private Sub dbg명단_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Opens the separate agency-charging form through its default instance.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles OpenAgencyButton.Click
        My.Forms.frm_대리점충전하기.Show()
    End Sub

    Private Sub txt금액_TextChanged(sender As Object, e As EventArgs) Handles AmountInput.TextChanged

    End Sub
End Class
End Namespace
