' Lets an operator add or deduct store balances, either as a normal charge or as an advance
' ("가불"), and shows each store's balances and its history for a date range. 기본내용읽기 drives every
' reload: it fills two hidden source grids with per-store charge and advance balances, then 상점읽어오기
' joins them onto MemberGrid by 관리ID and totals them, and 포인트내역보기 loads the selected store's
' history. The store being acted on is kept in s선택상점, which is set by a MemberGrid row click or by
' the multi-select charge loop; the history, balance and charge calls all read it. A charge passes
' ChargeButton_Click's count and password checks, is written through RecordLoader or
' ReportBuilder, inserts a 공지내역 row and publishes MQTT messages, then reloads the form. Column
' widths are kept in a small file beside the executable.
Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports DataAccess2
Imports App.Configuration
Imports App.DataAccess
Imports Mqtt.Bridge
Imports DatePicking

Namespace ZENNENO
Public Class Frm_상점충전하기
    ''' <summary>
    ''' 관리ID of the store currently acted on. It is empty until a row is picked, and
    ''' ChargeButton_Click refuses to run while it is empty. The multi-select loop overwrites it for
    ''' each selected row, so afterwards it holds the last store processed.
    ''' </summary>
    Dim s선택상점 As String = ""
    Dim dt상점명단 As DataTable
    Dim da상점명단 As SqlDataAdapter
    Dim dt상점명_원본 As DataTable
    Dim da상점명_원본 As SqlDataAdapter
    Dim dt충전내역 As DataTable
    Dim da충전내역 As SqlDataAdapter
    Dim dt가불내역 As DataTable
    Dim da가불내역 As SqlDataAdapter
    ''' <summary>
    ''' Advance balances per store; bound to the hidden StoreAdvanceBalanceGrid, which 상점읽어오기
    ''' searches by 관리ID.
    ''' </summary>
    Dim dt상점_가불_최종잔액_원본 As DataTable
    Dim da상점_가불_최종잔액_원본 As SqlDataAdapter
    ''' <summary>
    ''' Charge balances per store; bound to the hidden StoreBalanceSourceGrid, which 상점읽어오기 searches
    ''' by 관리ID.
    ''' </summary>
    Dim dt상점_최종잔액_원본 As DataTable
    Dim da상점_최종잔액_원본 As SqlDataAdapter

    Private Const defaultDataGrid_SortBy충전내역 As Integer = 8
    Private Const defaultDataGrid_PageNum명단 As Integer = 9
    Dim iColSize객실일람표(9) As Integer
    Dim iColSize객실리스트(10) As Integer
    Dim s공지등록일시 As String
    Dim s출근기사구분 As String
    ''' <summary>
    ''' Set only by 상점잔액읽어오기, from the single balance row of the selected store.
    ''' </summary>
    Dim l상점잔액 As Long
    Private Const defaultDataGrid_SortBy기사일람표 As Integer = 9
    ''' <summary>
    ''' Thirteen slots. Indexes 0 to 9 hold the shared widths of the two history grids, and index 11
    ''' holds the marker value 1000 that shows the width file has been set up. Indexes 0 to 11 are
    ''' written to and read from the file.
    ''' </summary>
    Dim iColSize기사일람표(12) As Integer

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, and turns
    ''' Nothing into an empty string. For example, ab'c becomes ab''c.
    ''' </summary>
    Private Function SQL문자열(ByVal s As String) As String
        Return If(s, "").Replace("'", "''")
    End Function

    Public Sub 기본내용읽기()
        ' Order matters: both balance source grids must be filled before 상점읽어오기 searches them.
        ' Resume Next lets each later step run even when an earlier one fails.
        On Error Resume Next

        상점_충전_잔액_원본_읽어오기()
        상점가불_잔액_원본_읽어오기()
        상점읽어오기()
        포인트내역보기()

    End Sub
    Public Sub 포인트내역보기()
        On Error Resume Next
        Dim s선택일자1 As String
        Dim s선택일자2 As String
        Dim s검색일자 As String
        Dim iRowCount1 As Integer

        ' Without an agency database name there is nothing to query, so the grids keep their
        ' current contents.
        If GlobalState.DatabaseName = "" Then Exit Sub

        Dim dt1 As Date
        Dim dt2 As Date
        dt1 = StartDateBox.Text
        dt2 = EndDateBox.Text

        ' The range is checked in whole days. If the end date is 40 days after the start, the end
        ' is reset to the day after the start and written back to EndDateBox.
        Dim idateDiff As Integer = DateDiff(DateInterval.Day, dt1, dt2)

        If idateDiff > 31 Then
            MsgBox("포인트보기 최대기간은 1개월입니다..", MsgBoxStyle.Critical)
            dt2 = DateAdd("d", 1, dt1)
            EndDateBox.Text = dt2
        Else

        End If

        s선택일자1 = dt1 & " 00:00:00"
        ' The upper bound is midnight of the day after the end date, so rows from any time on the
        ' end day are included.
        s선택일자2 = DateAdd("d", 1, dt2) & " 00:00:00"

        s검색일자 = ""
        s검색일자 = "(sys_regDate BETWEEN '" & s선택일자1 & "' AND '" & s선택일자2 & "')"

        GlobalState.gs충전내역upload쿼리 = ""
        GlobalState.gs충전내역upload쿼리 = "SELECT nSerial, sys_regDate, 관리ID, 입출구분, 충전금액, 잔액, 입출메모, 직전잔액, 기사명"
        ' With RetryCount equal to 1 the tenth column is 대리점명, otherwise it is 충전구분. Either way
        ' the query returns ten columns, which matches the 0 to 9 width loop in dbg충전내역size조정.
        If Defaults.RetryCount = 1 Then
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & ", 대리점명"
        Else
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & ", 충전구분"
        End If

        GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & " FROM 상점충전내역 WITH(NOLOCK) WHERE 대리점ID = '" & GlobalState.DatabaseName & "' AND 관리ID = '" & SQL문자열(s선택상점) & "'"
        GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & " AND " & s검색일자
        GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & " ORDER BY nSerial ASC"

        ' On a failed query the method leaves at once, so both grids keep the previous store's
        ' data.
        If Not ServerRegistry.Server01.GetDatatable(GlobalState.gs충전내역upload쿼리, da충전내역, dt충전내역) Then
            Exit Sub
        End If

        ChargeHistoryGrid.DataSource = dt충전내역

        iRowCount1 = ChargeHistoryGrid.RowCount
        If iRowCount1 >= 1 Then
        dbg충전내역size조정()

        ' Columns 4 and 5 are 충전금액 and 잔액 by their SELECT order, so they are right-aligned with
        ' thousands separators.
        ChargeHistoryGrid.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ChargeHistoryGrid.Columns.Item(4).DefaultCellStyle.Format = "#,###"
        ChargeHistoryGrid.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ChargeHistoryGrid.Columns.Item(5).DefaultCellStyle.Format = "#,###"
        ChargeHistoryGrid.Columns.Item("입출메모").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End If

        ' The advance history is loaded only when RetryCount is not 1. It has no date filter, so
        ' it holds the store's whole advance history.
        If Defaults.RetryCount = 1 Then
        Else
            GlobalState.gs충전내역upload쿼리 = ""
            GlobalState.gs충전내역upload쿼리 = "SELECT nSerial, sys_regDate, 관리ID, 입출구분, 충전금액, 잔액, 입출메모, 직전잔액, 기사명, 대리점명 FROM 상점가불내역 WITH(NOLOCK)"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & " WHERE 대리점ID = '" & GlobalState.DatabaseName & "' AND 관리ID = '" & SQL문자열(s선택상점) & "'"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & " ORDER BY nSerial ASC"

            If Not ServerRegistry.Server01.GetDatatable(GlobalState.gs충전내역upload쿼리, da가불내역, dt가불내역) Then
                Exit Sub
            End If

            AdvanceHistoryGrid.DataSource = dt가불내역

            AdvanceHistoryGrid.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            AdvanceHistoryGrid.Columns.Item(4).DefaultCellStyle.Format = "#,###"
            AdvanceHistoryGrid.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            AdvanceHistoryGrid.Columns.Item(5).DefaultCellStyle.Format = "#,###"
            AdvanceHistoryGrid.Columns.Item("입출메모").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        End If
        ' Widths are applied again here so the advance grid also gets the stored widths when the
        ' charge grid came back empty.
        dbg충전내역size조정()
    End Sub

    Private Sub SecondaryButton_Click(sender As Object, e As EventArgs) Handles SecondaryButton.Click
        기본내용읽기()
    End Sub
    Private Sub ReloadButton_Click(sender As Object, e As EventArgs) Handles ReloadButton.Click
        기본내용읽기()
    End Sub
    Private Sub ChargeHistoryGrid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles ChargeHistoryGrid.ColumnWidthChanged
        ' Any column the user resizes is stored at once and the whole width file is rewritten.
        iColSize기사일람표(e.Column.Index) = ChargeHistoryGrid.Columns.Item(e.Column.Index).Width

        GridSize저장하기()

    End Sub
    Public Sub dbg충전내역size조정()
        On Error Resume Next
        Dim iC As Integer

        For iC = 0 To 9

            ' A width under 20, including the 0 left by an unread file, becomes 100, so no column
            ' can be loaded collapsed. Both grids receive the same width for each column.
            If iColSize기사일람표(iC) < 20 Then
                iColSize기사일람표(iC) = 100
            End If

            ChargeHistoryGrid.Columns.Item(iC).Width = iColSize기사일람표(iC)
            AdvanceHistoryGrid.Columns.Item(iC).Width = iColSize기사일람표(iC)
        Next
    End Sub
    Public Sub GridSize읽어오기()
        On Error Resume Next
        Dim iC As Integer
        ' Reads with file number 1 under Resume Next. When the file is missing, the array stays at
        ' zero and the marker check below then installs the defaults.
        FileOpen(1, My.Application.Info.DirectoryPath & "\Frm_상점충전하기_grid.dat" _
                 , OpenMode.Input, OpenAccess.Default)
        ' Reads twelve values, indexes 0 to 11, in the same order GridSize저장하기 writes them.
        For iC = 0 To defaultDataGrid_SortBy기사일람표 + 2
            Input(1, iColSize기사일람표(iC))
        Next

        FileClose(1)

        ' A marker of 1000 at index 11 means the saved widths are used as they are. Otherwise, on
        ' a first run for example, the marker is set and fixed default widths are placed in
        ' columns 0 to 9.
        If iColSize기사일람표(defaultDataGrid_SortBy기사일람표 + 2) = 1000 Then
        Else
            iColSize기사일람표(defaultDataGrid_SortBy기사일람표 + 2) = 1000
            iColSize기사일람표(0) = 86
            iColSize기사일람표(1) = 121
            iColSize기사일람표(2) = 130
            iColSize기사일람표(3) = 54
            iColSize기사일람표(4) = 51
            iColSize기사일람표(5) = 78
            iColSize기사일람표(6) = 300
            iColSize기사일람표(7) = 54
            iColSize기사일람표(8) = 90
            iColSize기사일람표(9) = 78
        End If

        FileClose(1)

        ' Always saves, which creates the file on a first run so later loads find the marker.
        GridSize저장하기()
    End Sub
    Public Sub GridSize저장하기()
        On Error Resume Next
        Dim iC As Integer

        ' Output mode replaces the file; Write stores the twelve values in a form that Input reads
        ' back in the same order.
        FileOpen(1, My.Application.Info.DirectoryPath & "\Frm_상점충전하기_grid.dat" _
                 , OpenMode.Output, OpenAccess.Default)
        For iC = 0 To defaultDataGrid_SortBy기사일람표 + 2
            Write(1, iColSize기사일람표(iC))
        Next

        FileClose(1)
    End Sub
    ''' <summary>
    ''' Reads the selected store's balance into l상점잔액 and StoreBalanceLabel. This method has no
    ''' Resume Next, so a failing read raises to the caller.
    ''' </summary>
    Public Sub 상점잔액읽어오기()
        Dim cnn1 As SqlConnection
        Dim i행번호 As Integer
        Dim rdr As SqlDataReader = Nothing
        Dim s쿼리 As String

        cnn1 = New SqlConnection
        i행번호 = 0

        ' With RetryCount equal to 1 the 잔액 column is read; otherwise 충전잔액 is aliased to 잔액 so the
        ' reader field name stays the same.
        If Defaults.RetryCount = 1 Then
            s쿼리 = "SELECT 잔액 "
        Else
            s쿼리 = "SELECT 충전잔액 AS 잔액 "
        End If

        s쿼리 = s쿼리 & "FROM 상점정보 WITH(NOLOCK) WHERE 대리점ID = '" & GlobalState.DatabaseName & "' AND 관리ID = '"
        s쿼리 = s쿼리 & SQL문자열(s선택상점) & "'"
        s쿼리 = s쿼리 & " AND (b_사용중 = 1)"

        StoreBalanceLabel.Text = ""

        l상점잔액 = 0

        ServerRegistry.Server01.GetReader(cnn1, s쿼리, rdr)

        ' A store that has no active row gets 0. The "#,###" format writes 0 as an empty string,
        ' so the label is blank in that case.
        If rdr.Read Then
            l상점잔액 = Val(rdr.Item("잔액"))
            StoreBalanceLabel.Text = Format(l상점잔액, "#,###")
        Else
            l상점잔액 = 0
            StoreBalanceLabel.Text = Format(l상점잔액, "#,###")

        End If

        ServerRegistry.Server01.CloseReader(cnn1, rdr)

    End Sub

    Private Sub Strip_총정리_충전내역upload_Click(sender As Object, e As EventArgs)
        기본내용읽기()
    End Sub

    Private Sub MemberGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles MemberGrid.CellContentClick

    End Sub

    Private Sub 엑셀전송ToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Frm_상점충전하기_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim gs읽어온날짜 As String
        Dim gs일괄날짜 As String

        ' The server's date-time string is used, not the local clock. Its first ten characters go
        ' into both date boxes, so the opening range is a single day.
        gs읽어온날짜 = ServerRegistry.Server01.GetSqlDateTime
        gs일괄날짜 = Strings.Left(gs읽어온날짜, 10)

        StartDateBox.Text = gs일괄날짜
        EndDateBox.Text = gs일괄날짜
        StoreNameLabel.Text = ""
        SelectedStoreLabel.Text = ""
        ChargeTypeCombo.Text = "정상"
        AmountInput.Text = ""
        MemoTextBox.Text = ""

        ' Widths are loaded before the first reload so the grids fill at their stored sizes.
        GridSize읽어오기()

        If Defaults.RetryCount = 1 Then
            ' With RetryCount equal to 1 the charge controls are disabled, and the form only views
            ' data.
            ChargePanel.Enabled = False
        End If
        기본내용읽기()

    End Sub

    Private Sub StartDateBox_Click(sender As Object, e As EventArgs) Handles StartDateBox.Click
        ' Picking a date reloads everything, the balance grids included, not only the history.
        DatePickerHelper.PickDateIntoMaskedBox(StartDateBox, "시작일자")
        기본내용읽기()
    End Sub

    Private Sub StartDateBox_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles StartDateBox.MaskInputRejected

    End Sub

    Private Sub StartDateBox_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles StartDateBox.MouseDoubleClick

    End Sub

    Private Sub EndDateBox_Click(sender As Object, e As EventArgs) Handles EndDateBox.Click
        DatePickerHelper.PickDateIntoMaskedBox(EndDateBox, "종료일자")
        기본내용읽기()
    End Sub

    Private Sub EndDateBox_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles EndDateBox.MaskInputRejected

    End Sub

    Private Sub EndDateBox_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles EndDateBox.MouseDoubleClick

    End Sub

    Private Sub MemberGrid_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles MemberGrid.CellMouseUp
        ' Clicks on headers come with a negative index and are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

        MemberGrid.CurrentCell = MemberGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)

        On Error Resume Next

        ' Column 0 of MemberGrid holds 관리ID, as filled by 상점읽어오기. The charge type and amount are
        ' reset so no entry carries over to the new store.
        s선택상점 = MemberGrid.CurrentRow.Cells(0).Value.ToString
        StoreNameLabel.Text = s선택상점
        SelectedStoreLabel.Text = s선택상점
        ChargeTypeCombo.Text = "정상"
        AmountInput.Text = ""
        AmountInput.BackColor = Color.White

        포인트내역보기()
        상점잔액읽어오기()
    End Sub

    Private Sub ChargeHistoryGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles ChargeHistoryGrid.CellContentClick

    End Sub

    Private Sub ExcelSendButton_Click(sender As Object, e As EventArgs) Handles ExcelSendButton.Click
        ' Exports the charge history grid, not the advance grid, to 포인트내역.xls in the application
        ' folder.
        RecordLoader.ExportGridToExcel(ChargeHistoryGrid, My.Application.Info.DirectoryPath + "\포인트내역.xls", True)
    End Sub

    ''' <summary>
    ''' Loads 관리ID and 가불잔액 for active stores of the agency that appear in 상점가불내역 or in 상점가불내역_End.
    ''' UNION removes duplicate IDs. With g특수활용 set, the list is limited to the branch in g기사지점. If
    ''' the query fails, the grid keeps its previous source.
    ''' </summary>
    Public Sub 상점가불_잔액_원본_읽어오기()
        Dim cnn1 As SqlConnection
        Dim i행번호 As Integer
        Dim rdr As SqlDataReader = Nothing
        Dim s쿼리 As String
        Dim s검색조건 As String

        cnn1 = New SqlConnection
        i행번호 = 0
        s검색조건 = ""

        If GlobalState.g특수활용 Then
            s검색조건 = " AND (담당지점 = '" & GlobalState.g기사지점 & "')"
        End If

        s쿼리 = "SELECT 관리ID, 가불잔액"

        s쿼리 = s쿼리 & " FROM 상점정보 WITH(NOLOCK) WHERE (대리점ID = '" & GlobalState.DatabaseName & "')" & s검색조건 & " AND (상점구분 = '상점')"
        s쿼리 = s쿼리 & " AND (평일만 = 0)"
        s쿼리 = s쿼리 & " AND (b_사용중 = 1)"
        s쿼리 = s쿼리 & " AND (관리ID IN"
        s쿼리 = s쿼리 & " (SELECT 관리ID FROM 상점가불내역 WITH(NOLOCK)"
        s쿼리 = s쿼리 & " WHERE (대리점ID = '" & GlobalState.DatabaseName & "')"
        s쿼리 = s쿼리 & " UNION"
        s쿼리 = s쿼리 & " SELECT 관리ID FROM 상점가불내역_End WITH(NOLOCK)"
        s쿼리 = s쿼리 & " WHERE (상점구분 = '상점')"
        s쿼리 = s쿼리 & " AND (대리점ID = '" & GlobalState.DatabaseName & "')))"
        s쿼리 = s쿼리 & " AND (관리ID <> '')"
        s쿼리 = s쿼리 & " ORDER BY 생성일자 ASC"

        If Not ServerRegistry.Server01.GetDatatable(s쿼리, da상점_가불_최종잔액_원본, dt상점_가불_최종잔액_원본) Then
        Else
            StoreAdvanceBalanceGrid.DataSource = dt상점_가불_최종잔액_원본
        End If

    End Sub


    Private Sub ChargeTypeCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ChargeTypeCombo.SelectedIndexChanged
        If ChargeTypeCombo.Text <> "가불" Then
            ' Every type other than 가불 tints the amount box, and 가불 shows it white.
            AmountInput.BackColor = Color.FromArgb(255, 234, 212)
        Else
            AmountInput.BackColor = Color.White
        End If
    End Sub

    Private Sub AmountInput_GotFocus(sender As Object, e As EventArgs) Handles AmountInput.GotFocus
        ' Repeats the tint rule on focus, because the row click resets the box to white.
        If ChargeTypeCombo.Text <> "가불" Then
            AmountInput.BackColor = Color.FromArgb(255, 234, 212)
        Else
            AmountInput.BackColor = Color.White
        End If
    End Sub

    Private Sub AmountInput_TextChanged(sender As Object, e As EventArgs) Handles AmountInput.TextChanged

    End Sub

    Public Sub 가불금액충전하기()

        ' Acts on s선택상점 only, that is, on the last clicked store and not on every selected row.
        Call 가불_충전하기()

    End Sub

    Public Sub 상점금액_충전하기()
        Dim iC As Integer
        For iC = 0 To MemberGrid.RowCount - 1
            ' Each selected row becomes s선택상점 in turn, so 충전하기 and 가불_충전하기 write to that store.
            If MemberGrid.Rows(iC).Selected Then
                s선택상점 = MemberGrid.Rows(iC).Cells(0).Value.ToString
                충전하기()
                If ChargeTypeCombo.Text = "가불" Then
                    가불_충전하기()
                End If
            End If
        Next iC
        ' Cleared only after the loop, so every selected store receives the same amount.
        AmountInput.Text = ""

        충전push발송()

        기본내용읽기()
        ' After the reload, the last processed store is selected again and scrolled into view.
        MemberGrid.ClearSelection()
        If MemberGrid.RowCount > 0 Then
            For iC = 0 To MemberGrid.RowCount - 1
                If MemberGrid.Rows(iC).Cells(0).Value.ToString = s선택상점 Then
                    MemberGrid.Rows(iC).Selected = True
                    MemberGrid.FirstDisplayedScrollingRowIndex = iC
                    Exit For
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds MemberGrid as an unbound grid: column 0 holds 관리ID, column 1 the charge balance and
    ''' column 2 the advance balance. Each balance is found by a linear search of the hidden source
    ''' grids. A store with no match keeps a blank cell and adds 0 to the totals.
    ''' </summary>
    Public Sub 상점읽어오기()
        Dim i상점수 As Integer
        Dim t1 As Long
        Dim t2 As Long
        Dim i상점포인트 As Long
        Dim i상점가불포인트 As Long
        Dim s상점명단 As String
        Dim s상점검색조건 As String
        Dim s쿼리 As String
        Dim iRow As Integer
        Dim ii As Integer
        Dim ii2 As Integer

        t1 = 0
        t2 = 0
        i상점포인트 = 0
        i상점가불포인트 = 0

        s상점검색조건 = ""

        If GlobalState.g특수활용 Then
            s상점검색조건 = " AND (담당지점 = '" & GlobalState.g기사지점 & "')"
        End If

        On Error Resume Next

        s쿼리 = ""
        s쿼리 = "SELECT 관리ID, 상점명"
        s쿼리 = s쿼리 & " FROM 상점정보 WITH(NOLOCK) WHERE (대리점ID = '" & GlobalState.DatabaseName & "')" & s상점검색조건
        s쿼리 = s쿼리 & " AND (상점구분 = '상점') AND (b_사용중 = 1) ORDER BY 생성일자 ASC"

        ' A failed query shows this message and leaves MemberGrid as it was.
        If Not ServerRegistry.Server01.GetDatatable(s쿼리, da상점명_원본, dt상점명_원본) Then
            MessageBox.Show("상점에서 관리되는 기사가 없습니다.")
            Exit Sub
        End If

        StoreNameSourceGrid.DataSource = dt상점명_원본

        i상점수 = StoreNameSourceGrid.RowCount

        If i상점수 < 1 Then Exit Sub

        MemberGrid.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        MemberGrid.Columns.Item(1).DefaultCellStyle.Format = "#,###"
        MemberGrid.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        MemberGrid.Columns.Item(2).DefaultCellStyle.Format = "#,###"
        ' The row count follows the store list, so a shorter list drops the rows left from the
        ' last load.
        MemberGrid.RowCount = i상점수
        s상점명단 = ""
        For iRow = 0 To MemberGrid.RowCount - 1
            s상점명단 = StoreNameSourceGrid.Rows(iRow).Cells("관리ID").Value.ToString
            MemberGrid.Rows(iRow).Cells(0).Value = s상점명단
            '충전잔액
            i상점포인트 = 0
            i상점가불포인트 = 0
            If StoreBalanceSourceGrid.RowCount > 0 Then
                For ii = 0 To StoreBalanceSourceGrid.RowCount - 1
                    If s상점명단 = StoreBalanceSourceGrid.Rows(ii).Cells(0).Value.ToString Then
                        i상점포인트 = StoreBalanceSourceGrid.Rows(ii).Cells(1).Value
                        MemberGrid.Rows(iRow).Cells(1).Value = i상점포인트
                        Exit For
                    End If
                Next
            End If


            If StoreAdvanceBalanceGrid.RowCount > 0 Then
                For ii2 = 0 To StoreAdvanceBalanceGrid.RowCount - 1
                    If s상점명단 = StoreAdvanceBalanceGrid.Rows(ii2).Cells(0).Value.ToString Then
                        i상점가불포인트 = StoreAdvanceBalanceGrid.Rows(ii2).Cells(1).Value
                        MemberGrid.Rows(iRow).Cells(2).Value = i상점가불포인트
                        Exit For
                    End If
                Next
            End If

            ' Two stores holding charges of 1,000 and 2,500 and advances of 0 and 300 give "3,500
            ' / 300". "#,##0" shows a zero total as 0, unlike the "#,###" used in the cells.
            t1 = t1 + i상점포인트
            t2 = t2 + i상점가불포인트

        Next iRow


        ' The charge total t1 is written followed by the advance total t2, separated by " / ".
        TotalBalanceLabel.Text = Format(t1, "#,##0") & " / " & Format(t2, "#,##0")
    End Sub
    ''' <summary>
    ''' Loads 관리ID with 충전잔액 (aliased 잔액) for active stores that have charge records. With
    ''' RetryCount equal to 1 the IDs come from 상점입출내역, otherwise from 상점충전내역, and in both cases
    ''' they are joined with 상점충전내역_End. 상점읽어오기 reads column 1 of this grid as the charge balance.
    ''' </summary>
    Public Sub 상점_충전_잔액_원본_읽어오기()
        Dim cnn1 As SqlConnection
        Dim i행번호 As Integer
        Dim rdr As SqlDataReader = Nothing
        Dim s쿼리 As String
        Dim s검색조건 As String

        cnn1 = New SqlConnection
        i행번호 = 0
        s검색조건 = ""

        If GlobalState.g특수활용 Then
            s검색조건 = " AND (담당지점 = '" & GlobalState.g기사지점 & "')"
        End If

        s쿼리 = "SELECT 관리ID, 충전잔액 AS 잔액"

        s쿼리 = s쿼리 & " FROM 상점정보 WITH(NOLOCK) WHERE (대리점ID = '" & GlobalState.DatabaseName & "')" & s검색조건 & " AND (상점구분 = '상점')"
        s쿼리 = s쿼리 & " AND (평일만 = 0)"

        If Defaults.RetryCount = 1 Then
            s쿼리 = s쿼리 & " AND (b_사용중 = 1)"
            s쿼리 = s쿼리 & " AND (관리ID IN"
            s쿼리 = s쿼리 & " (SELECT 관리ID FROM 상점입출내역 WITH(NOLOCK)"
        Else
            s쿼리 = s쿼리 & " AND (b_사용중 = 1)"
            s쿼리 = s쿼리 & " AND (관리ID IN"
            s쿼리 = s쿼리 & " (SELECT 관리ID FROM 상점충전내역 WITH(NOLOCK)"
        End If

        s쿼리 = s쿼리 & " WHERE (대리점ID = '" & GlobalState.DatabaseName & "')"
        s쿼리 = s쿼리 & " UNION"
        s쿼리 = s쿼리 & " SELECT 관리ID FROM 상점충전내역_End WITH(NOLOCK)"
        s쿼리 = s쿼리 & " WHERE (상점구분 = '상점')"
        s쿼리 = s쿼리 & " AND (대리점ID = '" & GlobalState.DatabaseName & "')))"
        s쿼리 = s쿼리 & " AND (관리ID <> '')"
        s쿼리 = s쿼리 & " ORDER BY 생성일자 ASC"

        If Not ServerRegistry.Server01.GetDatatable(s쿼리, da상점_최종잔액_원본, dt상점_최종잔액_원본) Then
        Else
            StoreBalanceSourceGrid.DataSource = dt상점_최종잔액_원본
        End If

    End Sub
    Public Sub 공지신규전송_0상점_1기사(s기사상점구분 As String, s전송내용 As String)
        ' The server timestamp is kept in a field, because 충전push발송 puts the value from the most
        ' recent insert into its own messages.
        s공지등록일시 = ServerRegistry.Server01.GetSqlDateTime
        GlobalState.gs충전내역upload쿼리 = ""
        GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "INSERT INTO 공지내역 ("
        GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "등록일시, 대리점ID, 공지대상, 공지내용, 수신확인, 공지구분, 담당지점, 등록자, 비고"
        GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & ") VALUES ("

        Dim ocnn_공지내역upload As SqlConnection
        Dim og_공지내역upload As SqlDataReader

        Dim s담당지점 As String = ""
        If GlobalState.g특수활용 Then
            s담당지점 = GlobalState.g기사지점
        End If

        ' A flag of 0 stores 공지구분 as 상점; any other value stores it as 기사. Every caller in this
        ' form sets the flag to 0 first.
        If GlobalState.iN대리점명읽지않고_Frm_공지등록_0_1_2 = 0 Then
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & s공지등록일시 & "',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & GlobalState.DatabaseName & "',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & SQL문자열(Trim(s기사상점구분)) & "',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & SQL문자열(s전송내용) & "',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "0,"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'상점',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & s담당지점 & "',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & GlobalState.DatabaseName & "-본사',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'')"
        Else
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & s공지등록일시 & "',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & GlobalState.DatabaseName & "',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & SQL문자열(Trim(s기사상점구분)) & "',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & SQL문자열(s전송내용) & "',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "0,"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'기사',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & s담당지점 & "',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'" & GlobalState.DatabaseName & "-본사',"
            GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & "'')"
        End If

        ' When the insert fails, the push below is not sent.
        If Not (ServerRegistry.Server01.ExecuteSQL(GlobalState.gs충전내역upload쿼리) = -1) Then
        Else
            Exit Sub
        End If

        '공지 push발송

        og_공지내역upload = Nothing
        ocnn_공지내역upload = New SqlConnection

        On Error Resume Next

        Dim s폰번호 As String
        ' Str puts a leading space before a non-negative number, and Trim removes it before the
        ' number is used in the topic.
        s폰번호 = Trim(Str(GlobalState.g회사번호))

        Dim i시도횟수 As Integer

        ' Tries up to six times, one second apart, for a connection, then publishes whether
        ' connected or not. This blocks the form for up to about six seconds.
        For i시도횟수 = 0 To 5
            If MqttService.IsConnected() Then
                Exit For
            End If
            Threading.Thread.Sleep(1000)
        Next

        Dim topic_s폰번호 As String
        Dim s전송메시지 As String

        topic_s폰번호 = "pub/" & s폰번호
        ' The message is "공지,<number>,<timestamp>," with a trailing comma, sent to topic
        ' pub/<number>.
        s전송메시지 = "공지," & s폰번호 & "," & s공지등록일시 & ","

        MqttService.Publish(topic_s폰번호, s전송메시지)

        ServerRegistry.Server01.CloseReader(ocnn_공지내역upload, og_공지내역upload)

    End Sub

    ''' <summary>
    ''' Sends a "충전" message to every 상점사용자 of the agency, each on its own pub/&lt;사용자고유번호&gt;
    ''' topic. It carries the s공지등록일시 left by the last 공지신규전송 call.
    ''' </summary>
    Public Sub 충전push발송()
        Dim ocnn_xxxpush As SqlConnection
        Dim og_xxxpush As SqlDataReader = Nothing
        ocnn_xxxpush = New SqlConnection

        On Error Resume Next

        GlobalState.gs충전내역upload쿼리 = "SELECT 사용자고유번호 FROM 상점사용자 WITH(NOLOCK)"
        GlobalState.gs충전내역upload쿼리 = GlobalState.gs충전내역upload쿼리 & " WHERE 대리점ID = '" & GlobalState.DatabaseName & "'"

        ServerRegistry.Server01.GetReader(ocnn_xxxpush, GlobalState.gs충전내역upload쿼리, og_xxxpush)

        ' Err is cleared before the loop and checked on each pass, so under Resume Next a failed
        ' read or field access ends the loop instead of going on.
        Err.Clear()
        Do While og_xxxpush IsNot Nothing AndAlso og_xxxpush.Read
            If Err.Number <> 0 Then Exit Do
            Dim s폰번호 As String = Trim("" & og_xxxpush.Item("사용자고유번호"))

            Dim i시도횟수 As Integer

            ' The connection wait runs for each user, so several disconnected users can each add
            ' up to about six seconds.
            For i시도횟수 = 0 To 5
                If MqttService.IsConnected() Then
                    Exit For
                End If
                Threading.Thread.Sleep(1000)
            Next

            Dim topic_s폰번호 As String
            Dim s전송메시지 As String

            topic_s폰번호 = "pub/" & s폰번호
            s전송메시지 = "충전," & s폰번호 & "," & s공지등록일시 & ","

            MqttService.Publish(topic_s폰번호, s전송메시지)
            Err.Clear()
        Loop

        ServerRegistry.Server01.CloseReader(ocnn_xxxpush, og_xxxpush)

    End Sub
    ''' <summary>
    ''' Writes one entry for s선택상점 through RecordLoader.UpdateLogEntry. The combo chooses the label,
    ''' "가불금액충전" or "정상충전", and a notice is then inserted. A zero amount is rejected here as well as
    ''' in ChargeButton_Click.
    ''' </summary>
    Public Sub 가불_충전하기()
        Dim in충전금액 As Long
        Dim l충전후잔액 As Long
        Dim s전송내용 As String
        Dim s전송내용2 As String
        Dim i출근대상자수 As Integer

        in충전금액 = Val(AmountInput.TextNoComma)
        If in충전금액 = 0 Then
            MsgBox("충전금액을 입력하세요..", MsgBoxStyle.Critical)
            Exit Sub
        End If
        l충전후잔액 = 0

        If ChargeTypeCombo.Text = "가불" Then
            s전송내용 = "가불금액 충전 : " & MemoTextBox.Text

            RecordLoader.UpdateLogEntry(in충전금액, "가불금액충전", l충전후잔액, s전송내용, GlobalState.DatabaseName, s선택상점)

            s전송내용2 = ""

            If in충전금액 < 0 Then
                ' The sign picks the wording, and the memo text is appended with no separator. An
                ' amount of -5000 with memo x gives "가불금액 차감 : -5,000가불금액 충전 : x".
                s전송내용2 = "가불금액 차감 : " & Format(in충전금액, "#,###") & s전송내용
            Else
                s전송내용2 = "가불금액 충전 : " & Format(in충전금액, "#,###") & s전송내용
            End If

            ' 0 makes the notice row a 상점 type notice.
            GlobalState.iN대리점명읽지않고_Frm_공지등록_0_1_2 = 0
            공지신규전송_0상점_1기사(s선택상점, s전송내용2)

        Else
            s전송내용 = "가불금액 충전 : " & MemoTextBox.Text

            RecordLoader.UpdateLogEntry(in충전금액, "정상충전", l충전후잔액, s전송내용, GlobalState.DatabaseName, s선택상점)

            s전송내용2 = ""

            If in충전금액 < 0 Then
                s전송내용2 = "정상금액 차감 : " & Format(in충전금액, "#,###") & s전송내용
            Else
                s전송내용2 = "정상금액 충전 : " & Format(in충전금액, "#,###") & s전송내용
            End If

            GlobalState.iN대리점명읽지않고_Frm_공지등록_0_1_2 = 0
            공지신규전송_0상점_1기사(s선택상점, s전송내용2)

        End If

        기본내용읽기()
        MemberGrid.ClearSelection()

        AmountInput.Text = ""

        ChargeTypeCombo.Text = "정상"

        If MemberGrid.RowCount > 0 Then
            For i출근대상자수 = 0 To MemberGrid.RowCount - 1
                If MemberGrid.Rows(i출근대상자수).Cells(0).Value.ToString = s선택상점 Then
                    MemberGrid.Rows(i출근대상자수).Selected = True
                    MemberGrid.FirstDisplayedScrollingRowIndex = i출근대상자수
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub MemberExcelButton_Click(sender As Object, e As EventArgs) Handles MemberExcelButton.Click
        RecordLoader.ExportGridToExcel(MemberGrid, My.Application.Info.DirectoryPath + "\명단.xls", True)
    End Sub

    ''' <summary>
    ''' Only when RetryCount is not 1 does it save a "상점금액충전" record through
    ''' ReportBuilder.SaveRecord and insert a notice; with RetryCount equal to 1 it writes nothing.
    ''' It does no amount check of its own and relies on ChargeButton_Click for that.
    ''' </summary>
    Public Sub 충전하기()
        Dim in충전금액 As Long
        Dim l충전후잔액 As Long
        Dim s전송내용 As String
        Dim s전송내용2 As String
        in충전금액 = Val(AmountInput.TextNoComma)
        s전송내용 = "정상금액 충전 : " & MemoTextBox.Text

        l충전후잔액 = 0

        Dim sA분류 As String
        sA분류 = ""

        If Defaults.RetryCount = 1 Then
        Else
            ReportBuilder.SaveRecord(in충전금액, "상점금액충전", l충전후잔액, s전송내용, s선택상점, GlobalState.DatabaseName, "")

            s전송내용2 = ""

            ' Same sign rule as 가불_충전하기. An amount of 3000 with memo m gives "정상금액 충전 : 3,000정상금액
            ' 충전 : m".
            If in충전금액 < 0 Then
                s전송내용2 = "정상금액 차감 : " & Format(in충전금액, "#,###") & s전송내용
            Else
                s전송내용2 = "정상금액 충전 : " & Format(in충전금액, "#,###") & s전송내용
            End If

            GlobalState.iN대리점명읽지않고_Frm_공지등록_0_1_2 = 0
            공지신규전송_0상점_1기사(s선택상점, s전송내용2)
        End If

    End Sub

    Private Sub ChargeButton_Click(sender As Object, e As EventArgs) Handles ChargeButton.Click

        Dim in충전금액 As Long
        in충전금액 = Val(AmountInput.TextNoComma)

        ' Val of the text without commas. Text that is empty or not a number gives 0 and is
        ' rejected.
        If in충전금액 = 0 Then
            MsgBox("충전금액을 입력하세요..", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If s선택상점 = "" Then
            MsgBox("상점(매장, 노점 등)을 선택하세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim iC As Integer
        ' The selection count and the multi-select flag are kept in GlobalState, so other code can
        ' read them. They are reset here on each click.
        GlobalState.gi선택상점수 = 0
        GlobalState.gi다중선택 = 0
        For iC = 0 To MemberGrid.RowCount - 1
            If MemberGrid.Rows(iC).Selected Then
                GlobalState.gi선택상점수 = GlobalState.gi선택상점수 + 1
            End If
        Next

        ' More than one selected row asks for confirmation, because the same amount then goes to
        ' every selected store.
        If GlobalState.gi선택상점수 > 1 Then
            GlobalState.gi다중선택 = 1
            If MsgBox("여러 상점에 같은 금액을 입금하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Else
                Exit Sub
            End If
        Else
        End If

        ' Cleared before the modal dialog so an entry left from an earlier dialog is not compared
        ' again.
        GlobalState.gs입력암호 = ""

        My.Forms.frm_사용자암호입력.ShowDialog()
        ' With g특수활용 the branch password is checked; otherwise the admin password is.
        If GlobalState.g특수활용 Then
            If GlobalState.gs입력암호 = GlobalState.gs지점암호 Then
            Else
                MsgBox("패스워드가 맞지 않습니다.", MsgBoxStyle.Critical)
                AmountInput.Text = ""
                Exit Sub
            End If
        Else
            If GlobalState.gs입력암호 = GlobalState.gs관리자암호 Then
            Else
                MsgBox("패스워드가 맞지 않습니다.", MsgBoxStyle.Critical)
                AmountInput.Text = ""
                Exit Sub
            End If
        End If

        ' 가불 charges only the store in s선택상점. Every other type goes through the loop over all
        ' selected rows.
        If ChargeTypeCombo.Text = "가불" Then
            가불금액충전하기()
        Else
            상점금액_충전하기()
        End If


    End Sub
End Class
End Namespace
