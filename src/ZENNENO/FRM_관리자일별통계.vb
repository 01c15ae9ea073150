' Shows order statistics for a date range, broken down by day and by three server labels, in a
' grid and in summary labels. 자료확인 is the main entry point. It clears the running totals in
' GlobalState and the per-label arrays, then for each label calls 서버선택 to point the shared
' database layer at a server. For each day it runs a count query through 통계읽기, which adds to the
' totals and fills one grid row for that day and label. Load, both date boxes, resizing and the
' refresh handler all rerun 자료확인, and bInitComplete stops resizing from doing so before Load has
' finished. Closing the window hides it rather than disposing it, and the remaining routines read
' single values or save and restore layout files.
Imports AppGlobals

Namespace ZENNENO
Public Class FRM_관리자일별통계
    Dim cMem1 As DataTable
    Dim cDa1 As SqlClient.SqlDataAdapter
    Dim cMem2 As DataTable
    Dim cDa2 As SqlClient.SqlDataAdapter
    Dim rMem1 As DataTable
    Dim rDa1 As SqlClient.SqlDataAdapter
    Dim rMem2 As DataTable
    Dim rDa2 As SqlClient.SqlDataAdapter
    Dim tfr通计 As DataTable
    Dim tfr通计SDa As SqlClient.SqlDataAdapter
    Dim ftr当日对照 As DataTable
    Dim fad当日对照 As SqlClient.SqlDataAdapter
    Dim fth1日前对照 As DataTable
    Dim fad1日前对照 As SqlClient.SqlDataAdapter
    Dim mb대리점 As DataTable
    Dim mb대리점s As SqlClient.SqlDataAdapter
    Dim sMem1 As DataTable
    Dim sDa1 As SqlClient.SqlDataAdapter
    Dim sMem2 As DataTable
    Dim sDa2 As SqlClient.SqlDataAdapter
    Dim sMem3 As DataTable
    Dim sDa3 As SqlClient.SqlDataAdapter
    Dim mbRefreshGo As Boolean
    Dim ms시작일자 As String
    Dim ms종료일자 As String
    Dim ml시작일 As Long
    Dim ml종료일 As Long
    Dim bInitComplete As Boolean = False
    Dim mb자동갱신 As Boolean = True
    Dim mlNowTotal As Long
    Dim m콤보시작위치 As String
    ''' <summary>
    ''' Upper bound for the per-label arrays below. With 3 they hold slots 0-3, and 통계읽기 uses only
    ''' slots 1-3, one per server label.
    ''' </summary>
    Dim mlRun As Integer = 3
    ''' <summary>
    ''' Running per-label totals, reset in 자료확인 and added to in 통계읽기: mlDay holds received, mldayE
    ''' assigned, mbStatus completed, mbRxStatus canceled and mlNowDay card counts.
    ''' </summary>
    Dim mlDay(mlRun) As Long
    Dim mldayE(mlRun) As Long
    Dim mbStatus(mlRun) As Long
    Dim mbRxStatus(mlRun) As Long
    Dim mlNowDay(mlRun) As Long
    Dim mb보임줄 As Boolean
    Const mi증감점수 As Integer = 9
    Dim mi증감(10) As Integer
    ''' <summary>
    ''' Highest index used by the 통계보기Size routines, so 23 values (indices 0-22) pass through the
    ''' file although mi점수 has 24 slots.
    ''' </summary>
    Const mi점수수 As Integer = 22
    Dim mi점수(23) As Integer
    Const mi색깔수 As Integer = 26
    Dim ml총수금 As Long

    Dim mv항목(26) As String
    Dim mv통계(26) As String
    Dim mv서버(26) As String

    Dim mb평균더블클릭 As Boolean = False
    Dim ml평균값 As Long
    Dim ml상점잔액 As Long
    Dim ml평균순위 As Long
    Dim ml평균순위S As Long
    Dim ml평균순위R As Long
    Dim ml접수합계 As Long
    Dim ml완료합계 As Long
    Dim mi선택행 As Integer
    Dim mlPrice As Long
    Dim mi주기 As Integer = 0
    Dim m년월 As Date

    Dim mi통계위치(27) As Integer
    Dim mi항목위치(26) As Integer


    Private Sub FRM_관리자일별통계_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an application exit call or a Windows shutdown lets the form actually close. Every
        ' other close is cancelled and the form hidden, so the instance and its grid contents
        ' remain for the next showing.
        If e.CloseReason = System.Windows.Forms.CloseReason.ApplicationExitCall OrElse e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown Then Return
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub FRM_관리자일별통계_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' Kept False while the first load runs, so Form12_SizeChanged cannot start a second 자료확인
        ' in the middle of it.
        bInitComplete = False
        Dim sToday As String
        ' Both boxes get today's date in the same 'yyyy년 MM월 dd일' layout that 자료확인 later slices by
        ' character position.
        sToday = Format(Now, "yyyy년 MM월 dd일")
        StartDateBox.Text = sToday
        EndDateBox.Text = sToday
        자료확인()
        bInitComplete = True
    End Sub

    Public Sub 자료확인()
        Dim D1 As Integer
        Dim D2 As Integer
        Dim i, k, m As Integer
        Dim ssql1, ssql2 As String
        Dim Sd1, Sd2, sDate As String
        Dim 총금액 As Long

        ' The totals grow across every 통계읽기 call in a run, so they must start from zero here.
        GlobalState.TotalReceivedCount = 0
        GlobalState.TotalAssignedCount = 0
        GlobalState.TotalPendingCount = 0
        GlobalState.TotalCompletedCount = 0
        GlobalState.TotalCanceledCount = 0
        GlobalState.TotalCardCount = 0

        Dim ㅣ As Integer = 0

        For ㅣ = 0 To mlRun
            mlDay(ㅣ) = 0
            mldayE(ㅣ) = 0
            mbStatus(ㅣ) = 0
            mbRxStatus(ㅣ) = 0
            mlNowDay(ㅣ) = 0
        Next

        On Error Resume Next

        ' Narrow widths are used while rows are being filled; the columns are widened to 100 once
        ' filling ends.
        DealerGrid.Columns(1).Width = 50
        DealerGrid.Columns(2).Width = 150
        DealerGrid.Columns(3).Width = 50
        DealerGrid.Columns(4).Width = 50
        DealerGrid.Columns(5).Width = 50
        DealerGrid.Columns(6).Width = 50
        DealerGrid.Columns(7).Width = 50
        DealerGrid.Columns(8).Width = 50

        DealerGrid.Columns(3).DefaultCellStyle.Format = "#,##0"
        DealerGrid.Columns(4).DefaultCellStyle.Format = "#,##0"
        DealerGrid.Columns(5).DefaultCellStyle.Format = "#,##0"
        DealerGrid.Columns(6).DefaultCellStyle.Format = "#,##0"
        DealerGrid.Columns(7).DefaultCellStyle.Format = "#,##0"
        DealerGrid.Columns(8).DefaultCellStyle.Format = "#,##0"

        ssql1 = ""
        ' Characters 11-12 of the 'yyyy년 MM월 dd일' text are the day of the month, so a box ending
        ' in '17일' gives 17. Only the day is taken, so the range is always built inside the start
        ' date's year and month.
        D1 = CInt(Val(Mid(EndDateBox.Text, 11, 2)))

        D2 = CInt(Val(Mid(StartDateBox.Text, 11, 2)))

        ' The first ten characters are the year and month with a trailing space, used as the
        ' prefix of every day's bounds.
        sDate = Mid(StartDateBox.Text, 1, 10)

        ' Equal days leave the method before the grid is touched, so a single-day range shows
        ' nothing new.
        If D1 = D2 Then
            MsgBox("동일한 날자입니다. 기간을 다시입력하세요", MsgBoxStyle.Critical)
            Exit Sub
        End If

        DealerGrid.SuspendLayout()

        ' Three rows per day, one per server label, plus one extra row. For example, days 3 to 5
        ' give (5-3+1)*3+1 = 10 rows.
        DealerGrid.RowCount = ((D1 - D2 + 1) * 3) + 1

        ' The outer loop is the label and the inner loop the day, so m restarts at 0 for each
        ' label and every day block is visited once by each of the three labels.
        For k = 1 To 3

            m = 0

            ' StatServerName decides, inside 통계읽기, which array slot, which labels and which row
            ' offset within the day block receive the result.
            Select Case k
                Case 1
                    GlobalState.StatServerName = "[감시상태]"
                    서버선택()
                Case 2
                    GlobalState.StatServerName = "[웹감시상태]"
                    서버선택()
                Case 3
                    GlobalState.StatServerName = "[대리점감시]"
                    서버선택()
            End Select

            For i = D2 To D1
                ' Writes the day number into the block's first row. 통계읽기 overwrites this cell with
                ' the label during the first label's pass, but the later passes write the day
                ' again, so the cell ends up showing the day.
                DealerGrid.Rows(m * 3).Cells(0).Value = i

                ' Builds a two-digit day: 100+i always has three digits, and the last two are
                ' kept, so i=9 gives '109' and then '09'. Sd2 is the following day, built the same
                ' way.
                Sd1 = sDate & Mid(Trim(Str(100 + i)), 2, 2) & "일"
                Sd2 = sDate & Mid(Trim(Str(100 + i + 1)), 2, 2) & "일"

                ' A half-open window from Sd1 up to Sd2, compared as text in the date-box format;
                ' rows must also have 내역1키 > 0.
                ssql1 = "WHERE RegDate23 >= '" & Sd1 & "' AND RegDate23 < '" & Sd2 & "' AND 내역1키 > 0"
                ssql2 = ssql1

                GlobalState.SqlText = "SELECT 접수건수 = COUNT(*) "
                ' A row counts as completed when A1가산포인트 >= 0. 카드 is the constant 0 in this query,
                ' so every card figure built from it stays 0.
                GlobalState.SqlText &= ",완료건수 = SUM(CASE WHEN A1가산포인트 >= 0 THEN 1 ELSE 0 END) "
                GlobalState.SqlText &= ",총건수 = COUNT(*), 총금액 = SUM(A3총금액) "
                GlobalState.SqlText &= ",배정 = SUM(CASE WHEN A0접수상태 = '기사배정' THEN 1 ELSE 0 END) "
                GlobalState.SqlText &= ",취소 = SUM(CASE WHEN A0접수상태 = '취소' THEN 1 ELSE 0 END) "
                GlobalState.SqlText &= ",카드 = 0 "
                ' The full query is kept in GlobalState.SqlText and handed to 통계읽기 together with
                ' the day block index m.
                GlobalState.SqlText = GlobalState.SqlText & "FROM 내역1 " & ssql2

                통계읽기(GlobalState.SqlText, m)
                m = m + 1
            Next
        Next

        ' Second pass over the days. Column 2 of each day's three rows, which 통계읽기 fills with the
        ' completed count, is summed into column 9 of the block's first row; for example 4, 2 and
        ' 1 give 7.
        m = 0
        For i = D2 To D1
            총금액 = 0
            총금액 = CLng(DealerGrid.Rows(m * 3).Cells(2).Value + DealerGrid.Rows((m * 3) + 1).Cells(2).Value + DealerGrid.Rows((m * 3) + 2).Cells(2).Value)
            DealerGrid.Rows(m * 3).Cells(9).Value = 총금액
            m = m + 1
        Next

        ' The third section of the format is a space, so a zero total shows as blank.
        ReceivedCountLabel.Text = Format(GlobalState.TotalReceivedCount, "#,##0;-#,##0; ")
        AssignedCountLabel.Text = Format(GlobalState.TotalAssignedCount, "#,##0;-#,##0; ")
        CompletedCountLabel.Text = Format(GlobalState.TotalCompletedCount, "#,##0;-#,##0; ")
        CancelCountLabel.Text = Format(GlobalState.TotalCanceledCount, "#,##0;-#,##0; ")
        ' The total adds canceled, assigned, completed and received counts; card counts are not
        ' part of it.
        TotalCountLabel.Text = Format(GlobalState.TotalCanceledCount + GlobalState.TotalAssignedCount + GlobalState.TotalCompletedCount + GlobalState.TotalReceivedCount, "#,##0;-#,##0; ")
        CardCountLabel.Text = Format(GlobalState.TotalCardCount, "#,##0;-#,##0; ")

        DealerGrid.Columns(2).Width = 100
        DealerGrid.Columns(3).Width = 100
        DealerGrid.Columns(4).Width = 100
        DealerGrid.Columns(5).Width = 100
        DealerGrid.Columns(6).Width = 100
        DealerGrid.Columns(7).Width = 100
        DealerGrid.Columns(8).Width = 100
        DealerGrid.Columns(9).Width = 100
        DealerGrid.ResumeLayout()

        If DealerGrid.SelectedCells.Count > 0 Then
            DealerGrid.ClearSelection()
        End If
    End Sub

    Public Sub 서버선택()
        ' Nothing here reads StatServerName, so every call sets the same port, host and catalog.
        ' The host is first set to a fixed value and then replaced by one assembled from pieces.
        GlobalState.ServerPort = 1433
        GlobalState.ServerHost = "db.server.example"

        GlobalState.ServerPort = 1433
        GlobalState.ServerHost = ""
        Dim oHost1 As Object = "db"
        Dim oHost2 As Object = "1"
        Dim oHost3 As Object = ".server.example"
        GlobalState.ServerHost = CStr(oHost1 & oHost2 & oHost3)
        Dim oCatalog1 As Object = "db"
        Dim oCatalog2 As Object = "1"
        Dim oCatalog3 As Object = "new"
        Dim oCatalog4 As Object = "delivery"
        GlobalState.ServerCatalog = CStr(oCatalog1 & oCatalog2 & oCatalog3 & oCatalog4)

        ' Outside LOCAL mode, ResolveServerPreset runs before registration. SetServer then
        ' receives the GlobalState values as they stand after that call.
        If GlobalState.ServerMode <> "LOCAL" Then
            ServerLauncher.ServerSetup.ResolveServerPreset()
        End If

        ' Registers the connection used by later GetReader calls, so this has to happen before the
        ' 통계읽기 calls of each pass.
        DataAccess2.ServerRegistry.Database.SetServer(GlobalState.ServerHost, GlobalState.ServerCatalog, GlobalState.ServerUser, GlobalState.ServerMode, GlobalState.ServerPort)
    End Sub


    Public Sub 통계읽기(ByVal ssql As String, ByVal i현재위치 As Integer)
        ' The temporaries start at 0, so a query that returns no row adds nothing to the totals
        ' and writes zeros into the grid.
        Dim lTempD1 As Long, lTempD2 As Long, lTempNow As Long
        Dim lTemp3 As Long, lTemp4 As Long
        Dim ism As Integer

        Dim mdr As SqlClient.SqlDataReader = Nothing
        Dim dbc As New SqlClient.SqlConnection

        Try

            DataAccess2.ServerRegistry.Database.GetReader(dbc, ssql, mdr)

            ' Only the first row is read; the aggregate queries built in this form return a single
            ' row.
            While mdr.Read = True
                lTempD1 = mdr("총건수")
                lTempD2 = mdr("완료건수")
                lTemp3 = mdr("배정")
                lTemp4 = mdr("취소")
                lTempNow = mdr("카드")
                Exit While
            End While

            ' The global totals cover every label and every day read during the current run.
            GlobalState.TotalReceivedCount = (GlobalState.TotalReceivedCount + lTempD1)
            GlobalState.TotalAssignedCount = (GlobalState.TotalAssignedCount + lTemp3)
            GlobalState.TotalCompletedCount = (GlobalState.TotalCompletedCount + lTempD2)
            GlobalState.TotalCanceledCount = (GlobalState.TotalCanceledCount + lTemp4)
            GlobalState.TotalCardCount = (GlobalState.TotalCardCount + lTempNow)
            ' The label maps to ism 1-3, which picks the array slot, the summary labels and the
            ' row offset within the day block.
            Select Case GlobalState.StatServerName
                Case "[감시상태]"
                    ism = 1
                    mlDay(ism) = (mlDay(ism) + lTempD1)
                    mldayE(ism) = (mldayE(ism) + lTemp3)
                    mbStatus(ism) = (mbStatus(ism) + lTempD2)
                    mbRxStatus(ism) = (mbRxStatus(ism) + lTemp4)
                    mlNowDay(ism) = (mlNowDay(ism) + lTempNow)
                    ReceivedCount1.Text = Format(mlDay(ism), "#,##0;-#,##0; ")
                    AssignedCount1.Text = Format(mldayE(ism), "#,##0;-#,##0; ")
                    CompletedCount1.Text = Format(mbStatus(ism), "#,##0;-#,##0; ")
                    CancelCount1.Text = Format(mbRxStatus(ism), "#,##0;-#,##0; ")
                    TotalCount1.Text = Format(mbRxStatus(ism) + mldayE(ism) + mbStatus(ism) + mlDay(ism), "#,##0;-#,##0; ")
                    CardCount1.Text = Format(mlNowDay(ism), "#,##0;-#,##0; ")
                Case "[웹감시상태]"
                    ism = 2
                    mlDay(ism) = (mlDay(ism) + lTempD1)
                    mldayE(ism) = (mldayE(ism) + lTemp3)
                    mbStatus(ism) = (mbStatus(ism) + lTempD2)
                    mbRxStatus(ism) = (mbRxStatus(ism) + lTemp4)
                    mlNowDay(ism) = (mlNowDay(ism) + lTempNow)
                    ReceivedCount2.Text = Format(mlDay(ism), "#,##0;-#,##0; ")
                    AssignedCount2.Text = Format(mldayE(ism), "#,##0;-#,##0; ")
                    CompletedCount2.Text = Format(mbStatus(ism), "#,##0;-#,##0; ")
                    CancelCount2.Text = Format(mbRxStatus(ism), "#,##0;-#,##0; ")
                    TotalCount2.Text = Format(mbRxStatus(ism) + mldayE(ism) + mbStatus(ism) + mlDay(ism), "#,##0;-#,##0; ")
                    CardCount2.Text = Format(mlNowDay(ism), "#,##0;-#,##0; ")
                Case "[대리점감시]"
                    ism = 3
                    mlDay(ism) = (mlDay(ism) + lTempD1)
                    mldayE(ism) = (mldayE(ism) + lTemp3)
                    mbStatus(ism) = (mbStatus(ism) + lTempD2)
                    mbRxStatus(ism) = (mbRxStatus(ism) + lTemp4)
                    mlNowDay(ism) = (mlNowDay(ism) + lTempNow)
                    ReceivedCount3.Text = Format(mlDay(ism), "#,##0;-#,##0; ")
                    AssignedCount3.Text = Format(mldayE(ism), "#,##0;-#,##0; ")
                    CompletedCount3.Text = Format(mbStatus(ism), "#,##0;-#,##0; ")
                    CancelCount3.Text = Format(mbRxStatus(ism), "#,##0;-#,##0; ")
                    TotalCount3.Text = Format(mbRxStatus(ism) + mldayE(ism) + mbStatus(ism) + mlDay(ism), "#,##0;-#,##0; ")
                    CardCount3.Text = Format(mlNowDay(ism), "#,##0;-#,##0; ")
                Case Else
            End Select

            ' The target row is block*3 + ism-1; for example block 2 with ism 3 gives row 8.
            DealerGrid.Rows(i현재위치 * 3 + ism - 1).Cells(0).Value = GlobalState.StatServerName
            DealerGrid.Rows(i현재위치 * 3 + ism - 1).Cells(1).Value = lTempD1
            DealerGrid.Rows(i현재위치 * 3 + ism - 1).Cells(2).Value = lTempD2
            DealerGrid.Rows(i현재위치 * 3 + ism - 1).Cells(3).Value = lTemp3
            DealerGrid.Rows(i현재위치 * 3 + ism - 1).Cells(4).Value = lTemp4
            DealerGrid.Rows(i현재위치 * 3 + ism - 1).Cells(5).Value = lTempNow
            ' Column 6 adds the total, card, completed and assigned counts of this single query.
            DealerGrid.Rows(i현재위치 * 3 + ism - 1).Cells(6).Value = lTempD1 + lTempNow + lTempD2 + lTemp3
            DataAccess2.ServerRegistry.Database.CloseReader(dbc, mdr)
        Catch ex As Exception
            ' The reader is closed on both paths. If any step throws, the catch swallows the
            ' exception, and the totals and cells after the failing step are not written for this
            ' query.
            DataAccess2.ServerRegistry.Database.CloseReader(dbc, mdr)
        End Try

    End Sub

    Private Sub Form12_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Public Sub dbg전표보기size조정()
    End Sub

    Public Sub GridSize읽어오기()

    End Sub

    Public Sub GridSize저장하기()

    End Sub

    Private Sub DealerGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub DealerGrid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
    End Sub

    Public Sub dbg전표보기1size조정()
    End Sub

    Public Sub GridSize1읽어오기()

    End Sub

    Public Sub GridSize1저장하기()

    End Sub

    Public Sub 담당전화읽어오기(ByVal S담당기사 As String)
        Dim mdr As SqlClient.SqlDataReader = Nothing
        Dim dbc As New SqlClient.SqlConnection
        ' Calls the stored procedure with the database name, the flag 1, an empty string and the
        ' driver name with quotes doubled. DriverPhone keeps the last row's 기사전화 and stays empty
        ' when no row comes back.
        GlobalState.DriverPhoneCount = 0
        Dim ssql As String = ""
        ssql = "[050담당기사읽기]"
        ssql = ssql & "'" & GlobalState.DatabaseName & "',1,'','" & Replace(S담당기사, "'", "''") & "'"
        GlobalState.DriverPhone = ""
        Try

            DataAccess2.ServerRegistry.Database.GetReader(dbc, ssql, mdr)

            While mdr.Read = True
                GlobalState.DriverPhone = CStr(mdr("기사전화"))
            End While

            DataAccess2.ServerRegistry.Database.CloseReader(dbc, mdr)

        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(dbc, mdr)
        End Try
    End Sub



    Private Sub btn새로고침_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets RefreshRequested in GlobalState, then reruns the whole statistics pass.
        GlobalState.RefreshRequested = True
        자료확인()
    End Sub

    Private Sub btn보조_Click(sender As Object, e As EventArgs)

    End Sub


    Public Sub 상점잔액읽어오기()


        Dim mdr As SqlClient.SqlDataReader = Nothing
        Dim dbc As New SqlClient.SqlConnection
        Dim i As Integer = 0

        Dim ssql As String = ""

        ssql = "[상점잔액읽기]"
        ' The stored procedure gets the slip date, the database name and two zero flags.
        ssql = ssql & "'" & GlobalState.SlipDate & "','" & GlobalState.DatabaseName & "',0"

        ssql = ssql & ",0"
        ' The balance stays 0 unless a first row exists. Finally closes the reader, but exceptions
        ' still reach the caller because there is no catch.
        ml상점잔액 = 0
        Try
            DataAccess2.ServerRegistry.Database.GetReader(dbc, ssql, mdr)
            If mdr.Read() = True Then
                ml상점잔액 = CLng(mdr("총금액"))
            End If
        Finally
            DataAccess2.ServerRegistry.Database.CloseReader(dbc, mdr)
        End Try
    End Sub


    Private Sub Form12_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' After load, every resize reruns the complete set of queries for all labels and days.
        If bInitComplete = False Then Exit Sub

        Call 자료확인()
    End Sub

    Private Sub msk종료일자_Click(sender As Object, e As EventArgs) Handles EndDateBox.Click
        ' Picking an end date refreshes the statistics immediately; the start box at the end of
        ' the file behaves the same way.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(EndDateBox, "yyyy년 MM월 dd일")
        Me.자료확인()
    End Sub

    Private Sub msk종료일자_MaskInputRejected(sender As Object, e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles EndDateBox.MaskInputRejected

    End Sub


    Private Sub msk종료일자_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles EndDateBox.MouseDoubleClick

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        통계내용보기()
    End Sub

    Public Sub 통계내용보기()
        통계용집계보기()
    End Sub

    Public Sub 통계용집계보기()
        Dim ssql As String = ""
        Dim Sd1 As String

        ' The start time depends on the current clock: 7:00 between 0 and 7 o'clock, 5:00
        ' otherwise. The end bound is the day after the end date at 10:00, compared against the
        ' first ten characters of RegDate23.
        If Hour(Now()) >= 0 And Hour(Now()) <= 7 Then
            Sd1 = StartDateBox.Text & " 7:00"
        Else
            Sd1 = StartDateBox.Text & " 5:00"
        End If

        Dim Sd2 As String = CStr(DateAdd("d", 1, EndDateBox.Text)) & " 10:00"

        On Error Resume Next

        ' The table name comes from GlobalState.DatabaseName, and only rows whose 접수번호 starts with
        ' 'T' are counted.
        ssql = ssql & "(select * from " & GlobalState.DatabaseName & " ) T "
        ssql = ssql & " WHERE RegDate23>='" & Sd1 & "' And Left(RegDate23,10)<'" & Sd2 & "' AND (left(A0접수번호,1)='T')"

        GlobalState.SqlText = "SELECT 총건수 = COUNT(*) ,완료건수 = SUM(CASE WHEN A1가산포인트 >= 0 THEN 1 ELSE 0 END) "
        GlobalState.SqlText &= ",배정 = SUM(CASE WHEN A0접수상태 = '기사배정' THEN 1 ELSE 0 END) "
        GlobalState.SqlText &= ",취소 = SUM(CASE WHEN A0접수상태 = '취소' THEN 1 ELSE 0 END) "
        GlobalState.SqlText &= ",카드 = 0 "
        ' The result goes into day block 0 through 통계읽기 and is added to the running totals under
        ' whichever StatServerName is current.
        GlobalState.SqlText = GlobalState.SqlText & "FROM " & ssql

        통계읽기(GlobalState.SqlText, 0)
    End Sub

    Public Sub 상점통계()

    End Sub

    Private Sub dbg상점_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub maskedTextBox1_Click(sender As Object, e As EventArgs) Handles StartDateBox.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(StartDateBox, "yyyy년 MM월 dd일")
        자료확인()
    End Sub

    Public Sub 감시상태변경()

    End Sub

    Public Sub 통계보기Size읽어오기()
        On Error Resume Next
        Dim ㅣ As Integer
        ' Uses file number 1 with errors suppressed. A missing or short file leaves the mi점수
        ' values it does not reach unchanged.
        FileOpen(1, My.Application.Info.DirectoryPath & "\통계보기Size.clm", OpenMode.Input)
        For ㅣ = 0 To mi점수수
            Input(1, mi점수(ㅣ))
        Next
        FileClose(1)
    End Sub

    Public Sub 통계보기Size저장하기()
        On Error Resume Next
        Dim ㅣ As Integer
        ' Writes the same 23 values in the order that 통계보기Size읽어오기 reads them back.
        FileOpen(1, My.Application.Info.DirectoryPath & "\통계보기Size.clm", OpenMode.Output)
        For ㅣ = 0 To mi점수수
            Write(1, mi점수(ㅣ))
        Next
        FileClose(1)
    End Sub

    Private Sub btn조회_Click(sender As Object, e As EventArgs)
        Call 자료확인()
    End Sub

    Public Sub 대리점통계()
        Dim ssql As String
        Dim ssql1 As String
        Dim Sd1, Sd2 As String
        Dim sA As String
        Dim sB As String

        ' Clears the same global totals that 자료확인 clears.
        GlobalState.TotalReceivedCount = 0
        GlobalState.TotalAssignedCount = 0
        GlobalState.TotalPendingCount = 0
        GlobalState.TotalCompletedCount = 0
        GlobalState.TotalCanceledCount = 0
        GlobalState.TotalCardCount = 0
        On Error Resume Next
        ssql = ""

        ' Between 0 and 7 o'clock the window starts at 05:00 on the day before the start date,
        ' otherwise at 05:00 on the start date. It ends at the start of the day after the end
        ' date.
        If Hour(Now()) >= 0 And Hour(Now()) <= 7 Then
            Sd1 = CStr(DateAdd("d", -1, StartDateBox.Text)) & " 05:00"
        Else
            Sd1 = StartDateBox.Text & " 05:00"
        End If

        Sd2 = CStr(DateAdd("d", 1, EndDateBox.Text)) & " "

        ssql = "WHERE RegDate23 >= '" & Sd1 & "' AND RegDate23 < '" & Sd2 & "' AND 내역1키 > 0"
        ssql1 = ssql

        ' The label comes from the current row's 대리점명 column, and the agency number from column 6
        ' is used as a filter with its quotes doubled.
        sA = CStr(DealerGrid.CurrentRow.Cells("대리점명").Value)
        GlobalState.StatServerName = sA

        서버선택()
        sB = DealerGrid.CurrentRow.Cells(6).Value.ToString
        GlobalState.SqlText = "SELECT 접수건수 = COUNT(*) "
        GlobalState.SqlText &= ",완료건수 = SUM(CASE WHEN A1가산포인트 >= 0 THEN 1 ELSE 0 END) "
        ' Here 총건수 is the sum of A3총금액, not a row count as it is in 자료확인.
        GlobalState.SqlText &= ",총건수 = SUM(A3총금액) "
        GlobalState.SqlText &= ",배정 = SUM(CASE WHEN A0접수상태 = '기사배정' THEN 1 ELSE 0 END) "
        GlobalState.SqlText &= ",취소 = SUM(CASE WHEN A0접수상태 = '취소' THEN 1 ELSE 0 END) "
        GlobalState.SqlText &= ",카드 = 0 "
        ' The query is stored in GlobalState.SqlText together with the agency filter.
        GlobalState.SqlText = GlobalState.SqlText & "FROM 내역1 " & ssql1
        GlobalState.SqlText = GlobalState.SqlText & " AND 대리점번호 = '" & Replace(sB, "'", "''") & "'"
        GlobalState.SqlText &= " "
    End Sub

    Private Sub dbg대리점통계_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DealerGrid.CellContentClick
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including the one caused by ClearSelection at the end of
    ''' 자료확인 when cells were selected.
    ''' </summary>
    Private Sub dbg대리점통계_SelectionChanged(sender As Object, e As EventArgs) Handles DealerGrid.SelectionChanged
        대리점통계()
    End Sub

    Private Sub btn종료_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        ' Hides the form rather than closing it, as FormClosing does.
        Me.Hide()
    End Sub

    Private Sub btn그리드저장_Click(sender As Object, e As EventArgs)
        ' Saves the grid layout to 관리자일별통계.clm in the application directory.
        App.Configuration.RecordLoader.SaveGridLayout(DealerGrid, My.Application.Info.DirectoryPath & "\관리자일별통계.clm", True)
    End Sub
End Class
End Namespace
