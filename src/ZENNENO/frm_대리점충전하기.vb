' Lists agents from member_point_log in dbg명단, and the chosen agent code (from a grid row or the
' combo text) is stored in GlobalState.DatabaseName, which every later query reads as its Mbid
' filter. 포인트내역보기 and 이전잔액보기 sum pointConsole_IO_Log over a window bounded at 07:59:59 of the
' masked start and end dates, and 대리점잔액읽어오기 reads the newest 현재잔액. Charging calls
' ReportBuilder.LogDetailStub and then sends an MQTT push to each app row of the agent. Widths of
' dbg충전내역 columns are kept in mSize and stored in a config file beside the executable.
Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Imports App.DataAccess
Imports App.Configuration
Imports Mqtt.Bridge
Imports DatePicking

Namespace ZENNENO
Public Class frm_대리점충전하기

    Dim mDt As DataTable
    Dim mDa As SqlDataAdapter

    ''' <summary>
    ''' Filled by GetDatatable in 대리점리스트읽어오기 and bound to dbg명단, so the grid shows this table until
    ''' the next reload.
    ''' </summary>
    Dim mAdt As DataTable
    Dim mAda As SqlDataAdapter

    ''' <summary>
    ''' Same pairing for dbg충전내역, refilled by 포인트내역보기.
    ''' </summary>
    Dim mAdt1 As DataTable
    Dim mAda1 As SqlDataAdapter

    Dim 입금grid크기읽기(9) As Integer
    Const 입금gridcnt As Integer = 8
    ''' <summary>
    ''' Highest column index the size routines touch, so ten widths (0 to 9) are read, written and
    ''' applied.
    ''' </summary>
    Private Const ColSize As Integer = 9

    Dim 명단grid크기읽기(10) As Integer
    ''' <summary>
    ''' Widths of dbg충전내역 columns by column index, in the same order as in the config file.
    ''' </summary>
    Dim mSize(10) As Integer
    Const dbg명단gridcnt As Integer = 9

    Dim sDate As String
    Dim wsdate As String
    ''' <summary>
    ''' Newest 현재잔액 of the selected agent, or 0 when it has no row.
    ''' </summary>
    Dim 대리점잔액 As Long

    ''' <summary>
    ''' With On Error Resume Next, if dbg명단 has no current row the assignment is skipped, so
    ''' DatabaseName keeps its earlier value and the history is shown for that agent.
    ''' </summary>
    Public Sub 기본내용읽기()
        On Error Resume Next

        대리점리스트읽어오기()
        GlobalState.DatabaseName = dbg명단.CurrentRow.Cells("대리점코드").Value.ToString
        포인트내역보기()
    End Sub

    ''' <summary>
    ''' Rows come from member_point_log with the two-space pntFlag and the current HQcode. The left
    ''' join leaves 대리점명 empty where no member matches.
    ''' </summary>
    Sub 대리점리스트읽어오기()
        On Error Resume Next
        Dim sqlstr As String
        Dim reccnt As Integer

        sqlstr = ""
        sqlstr = "SELECT  W.*,M.MbName as 대리점명"
        sqlstr = sqlstr & " from member_point_log W "
        sqlstr = sqlstr & "   left outer join  member_mbData M"
        sqlstr = sqlstr & "   on W.mbid = M.MbId "
        sqlstr = sqlstr & "  where w.pntFlag = '  ' "
        sqlstr = sqlstr & " and w.HQcode = '" & EscapeSql(GlobalState.HeadOfficeCode) & "'"
        sqlstr = sqlstr & " order by M.MbName "

        ' On a failed fetch the grid keeps its previous binding and no widths or formats change.
        If ServerRegistry.Server01.GetDatatable(sqlstr, mAda, mAdt) = False Then
            MessageBox.Show("데이터 가져올수 없습니다.")
            Exit Sub
        End If

        dbg명단.DataSource = mAdt
        reccnt = dbg명단.RowCount
        ' Column widths and formats are applied only when the list has at least one row.
        If reccnt < 1 Then Exit Sub
        dbg명단.Columns(0).Width = 150
        dbg명단.Columns(1).Width = 100

        dbg명단.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbg명단.Columns(1).DefaultCellStyle.Format = "#,##0"
        dbg명단.ClearSelection()
    End Sub

    ''' <summary>
    ''' Fills the four summary labels and the detail grid for GlobalState.DatabaseName over the
    ''' window from msk검색시작일자 to msk종료일자.
    ''' </summary>
    Public Sub 포인트내역보기()
        Dim reader As SqlDataReader = Nothing
        Dim myConnection As New SqlConnection

        Dim sqlstr As String
        Dim sqlstr1 As String
        Dim reccnt As Integer
        Dim 전일포인트 As Long
        Dim 입금포인트 As Long
        Dim 출금포인트 As Long
        Dim 잔액포인트 As Long
        Dim 검색시작일 As String

        On Error Resume Next

        ' An empty agent code exits before any label or grid is touched.
        If GlobalState.DatabaseName = "" Then Exit Sub
        ' sDate stays on the form and is set again just before a push message is sent, so the
        ' push carries the time of the charge.
        sDate = ServerRegistry.Server01.GetSqlDateTime
        ' wsdate keeps only the first ten characters of the server date-time text.
        wsdate = Microsoft.VisualBasic.Left(sDate, 10)

        ' The range starts at 07:59:59 of the start date, whatever the hour on the local clock.
        If Hour(Now()) >= 0 And Hour(Now()) <= 7 Then
            검색시작일 = msk검색시작일자.Text & " 7:59:59"
        Else
            검색시작일 = msk검색시작일자.Text & " 7:59:59"
        End If


        '포인트 계산
        이전잔액보기()

        Dim sqlstr2 As String
        ' The upper bound is 07:59:59 of the day after the end date and is exclusive. With start
        ' and end both set to day D, rows from D 07:59:59 up to D+1 07:59:59 are counted.
        sqlstr2 = DateAdd("d", 1, msk종료일자.Text) & " 7:59:59"

        sqlstr = ""
        ' This date window is shared by the totals query and the detail query. The type filter is
        ' appended to it only after the totals are read, so the totals ignore cmb종류.
        sqlstr = " and p.입금일시  >= '" & 검색시작일 & "' and p.입금일시  < '" & sqlstr2 & "'"

        ' The 전일잔고 subquery does not depend on the window's rows, so it yields the same net for
        ' every row summed.
        sqlstr1 = " Select sum(p.입금액) as 입금포인트,"
        sqlstr1 = sqlstr1 & " sum(p.출금액) as 출금포인트 ,"
        ' 전일잔고 is the net of the rows before the range start, and the shown balance adds the
        ' range's deposits and subtracts its withdrawals.
        sqlstr1 = sqlstr1 & " (select sum(q.입금액 - q.출금액) from pointConsole_IO_Log q where q.Mbid ='" & EscapeSql(GlobalState.DatabaseName) & "' and q.입금일시 < '" & 검색시작일 & "') as 전일잔고 "
        sqlstr1 = sqlstr1 & " from pointConsole_IO_Log P "
        sqlstr1 = sqlstr1 & " where Mbid ='" & EscapeSql(GlobalState.DatabaseName) & "'"
        sqlstr1 = sqlstr1 & sqlstr

        '전일 잔액
        전일포인트 = 0
        '입금포인트합
        입금포인트 = 0
        '출금포인트합
        출금포인트 = 0
        '현재 잔액
        잔액포인트 = 0

        ServerRegistry.Server01.GetReader(myConnection, sqlstr1, reader)
        ' Example: 전일잔고 1,000, 입금포인트 500 and 출금포인트 200 give 1,300 in lab출금액. With no reader row,
        ' all four stay 0.
        If reader.Read Then
            전일포인트 = Val(reader("전일잔고"))
            출금포인트 = Val(reader("출금포인트"))
            입금포인트 = Val(reader("입금포인트"))
            잔액포인트 = 전일포인트 + 입금포인트 - 출금포인트
        End If
        ServerRegistry.Server01.CloseReader(myConnection, reader)
        ' In order, these labels hold the earlier balance, the withdrawals, the deposits and the
        ' derived balance.
        lab입금.Text = Format(전일포인트, "#,##0")
        lab출금.Text = Format(출금포인트, "#,##0")
        lab입금액.Text = Format(입금포인트, "#,##0")
        lab출금액.Text = Format(잔액포인트, "#,##0")

        ' "직접 입력" leaves the detail list unfiltered. Any other choice keeps only rows whose 세부입금종류
        ' equals the combo text.
        If cmb종류.Text = "직접 입력" Then
        Else
            sqlstr = sqlstr & " and p.세부입금종류 = '" & EscapeSql(cmb종류.Text) & "'"
        End If

        sqlstr1 = ""
        sqlstr1 = " Select p.*,m.MbNickName "
        sqlstr1 = sqlstr1 & " from pointConsole_IO_Log P "
        sqlstr1 = sqlstr1 & " left outer join member_mbData m on p.Mbid = m.MbId "
        sqlstr1 = sqlstr1 & " where p.Mbid ='" & EscapeSql(GlobalState.DatabaseName) & "'"
        sqlstr1 = sqlstr1 & sqlstr
        ' Highest idx first, so the newest entries sit at the top.
        sqlstr1 = sqlstr1 & " Order by idx desc"

        If ServerRegistry.Server01.GetDatatable(sqlstr1, mAda1, mAdt1) = False Then
            MessageBox.Show("데이터 가져올수 없습니다.")
            Exit Sub
        End If

        dbg충전내역.DataSource = mAdt1
        reccnt = dbg충전내역.RowCount
        If reccnt < 1 Then Exit Sub
        ' Stored widths are applied before the two amount columns are formatted.
        dbg충전내역size조정()
        dbg충전내역.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' "###,###" shows a zero amount as an empty cell.
        dbg충전내역.Columns(3).DefaultCellStyle.Format = "###,###"
        dbg충전내역.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbg충전내역.Columns(4).DefaultCellStyle.Format = "###,###"
        dbg충전내역.ClearSelection()

    End Sub

    ''' <summary>
    ''' Shows the net of all rows before the 07:59:59 start bound, together with the bound itself,
    ''' in the two 이전 labels. Both labels are cleared first.
    ''' </summary>
    Public Sub 이전잔액보기()
        Dim reader As SqlDataReader = Nothing
        Dim myConnection As New SqlConnection

        Dim sqlstr As String
        Dim 조건절 As String
        Dim reccnt As Integer
        Dim 검색시작일 As String

        If Hour(Now()) >= 0 And Hour(Now()) <= 7 Then
            검색시작일 = msk검색시작일자.Text & " " & "7:59:59"
        Else
            검색시작일 = msk검색시작일자.Text & " " & "7:59:59"
        End If

        조건절 = " and p.입금일시  < '" & 검색시작일 & "'"
        reccnt = 0

        sqlstr = ""
        sqlstr = " Select sum(p.입금액-p.출금액) as 이전잔액 from pointConsole_IO_Log P "
        sqlstr = sqlstr & " where Mbid ='" & EscapeSql(GlobalState.DatabaseName) & "'" & 조건절
        lab이전잔액금액.Text = ""
        lab이전일자.Text = ""

        ServerRegistry.Server01.GetReader(myConnection, sqlstr, reader)
        If reader.Read Then
            ' A zero sum shows as empty text under this format.
            lab이전잔액금액.Text = Format(reader("이전잔액"), "###,###")
            lab이전일자.Text = 검색시작일

        End If
        ServerRegistry.Server01.CloseReader(myConnection, reader)
    End Sub

    ''' <summary>
    ''' top 1 ordered by idx desc picks the newest member_point_log row for the agent, and its 현재잔액
    ''' goes into both balance labels.
    ''' </summary>
    Sub 대리점잔액읽어오기()
        Dim reader As SqlDataReader = Nothing
        Dim myConnection As New SqlConnection
        Dim sqlstr As String
        Dim reccnt As Integer

        reccnt = 0
        sqlstr = ""
        sqlstr = "select  top 1* " & " from Member_point_log  "
        sqlstr = sqlstr & " where MbId  = '" & EscapeSql(GlobalState.DatabaseName) & "'"
        sqlstr = sqlstr & " order by idx desc"
        lab대리점잔액.Text = ""
        lab현재잔액.Text = ""

        대리점잔액 = 0

        ServerRegistry.Server01.GetReader(myConnection, sqlstr, reader)
        If reader.Read Then
            대리점잔액 = reader("현재잔액")
        End If

        lab대리점잔액.Text = Format(대리점잔액, "#,##0")
        lab현재잔액.Text = Format(대리점잔액, "#,##0")

        ServerRegistry.Server01.CloseReader(myConnection, reader)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hide keeps the form instance, so its fields and grids remain for the next Show.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Val of the comma-free text turns non-numeric input into 0, which is refused. Only zero is
    ''' refused, so a negative value reaches the log. The log call comes first, then the push, then
    ''' the inputs are cleared.
    ''' </summary>
    Sub 충전하기()
        Dim 금액 As Long

        Dim 메모 As String
        Dim 입금회원 As Long

        금액 = Val(txt금액.TextNoComma)
        If 금액 = 0 Then
            MsgBox("금액을 입력하십시오.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        '메모
        메모 = "대리점으로부터 충전 " & txt입출메모.Text
        '입금회원
        입금회원 = 0


        ' 입금회원 is always 0 here. The type text is fixed as "대리점 충전", and the memo gets a fixed
        ' prefix.
        Call ReportBuilder.LogDetailStub(금액, "대리점 충전", 입금회원, 메모, GlobalState.DatabaseName, GlobalState.CurrentUser, GlobalState.UserName)

        충전push발송()
        txt금액.Text = ""
        txt입출메모.Text = ""
    End Sub

    ''' <summary>
    ''' Sends one push per mobile_APP_TB row of the current agent. Errors do not stop the form
    ''' because of On Error Resume Next.
    ''' </summary>
    Sub 충전push발송()
        On Error Resume Next
        Dim reader As SqlDataReader = Nothing
        Dim myConnection As New SqlConnection


        GlobalState.QueryText = ""

        GlobalState.QueryText = "SELECT * FROM [mobile_APP_TB]"
        GlobalState.QueryText = GlobalState.QueryText & " where mb_id ='" & EscapeSql(GlobalState.DatabaseName) & "'"

        ' Taken just before the rows are read, so every message in this batch carries the same
        ' time.
        sDate = ServerRegistry.Server01.GetSqlDateTime
        ServerRegistry.Server01.GetReader(myConnection, GlobalState.QueryText, reader)

        ' Errors left from earlier statements are cleared, so the check inside the loop reacts
        ' only to errors raised while reading.
        Err.Clear()
        While reader IsNot Nothing AndAlso reader.Read
            If Err.Number <> 0 Then Exit While
            Dim RevID As String
            Dim ptag As String
            RevID = Trim(Str("" & reader("user_id")))

            Dim i As Integer = 0
            ' Checks the connection up to six times (i from 0 to 5) with a one-second sleep
            ' between them. This can hold the UI thread for about six seconds per row, and the
            ' send runs whether or not the connection came up.
            Do
                If MqttService.IsConnected() = True Then
                    Exit Do
                Else
                    Threading.Thread.Sleep(1000)
                End If

                i = i + 1
            Loop While i <= 5
            Dim emsg As String
            ptag = "/Push/PHP_PUSH_DATA.php?client_id=" & RevID
            ' Pipe-separated fields with the recipient id and sDate inserted in fixed positions.
            emsg = "000|0000|0000|2|0|" & RevID & "||0||1||0||0||" & sDate & ""
            MqttService.SendPush(ptag, emsg)
            ' Clearing here keeps an error in one send from ending the loop at the next check.
            Err.Clear()
        End While

        ServerRegistry.Server01.CloseReader(myConnection, reader)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only an empty combo text is refused. The code itself is not checked against the list.
        If cmb대리점명.Text = "" Then
            MsgBox("충전 대리점을 선택하십시오.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        충전하기()
        기본내용읽기()
    End Sub

    ''' <summary>
    ''' Adds a row to pointConsole_IO_Log with HQcode set to the current user. If the first insert
    ''' reports no affected rows, a second insert with type "영업점 입금" and a different memo is tried.
    ''' The failure message appears only when that second call returns -1.
    ''' </summary>
    Sub 지사충전차감하기()
        Dim 금액 As Long
        Dim 시작일자 As String



        금액 = Val(txt금액.TextNoComma)
        If 금액 = 0 Then
            MsgBox("금액을 입력하십시오.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        시작일자 = ServerRegistry.Server01.GetSqlDateTime
        GlobalState.QueryText = ""
        GlobalState.QueryText = "INSERT INTO pointConsole_IO_Log ("
        GlobalState.QueryText = GlobalState.QueryText & "  입금일시, MbId, HQcode, 입금액, 세부입금종류, 입출메모 )"
        GlobalState.QueryText = GlobalState.QueryText & " VALUES ("
        GlobalState.QueryText = GlobalState.QueryText & "'" & 시작일자 & "' "
        GlobalState.QueryText = GlobalState.QueryText & ",'" & EscapeSql(GlobalState.DatabaseName) & "'"
        GlobalState.QueryText = GlobalState.QueryText & ",'" & EscapeSql(GlobalState.CurrentUser) & "'"
        GlobalState.QueryText = GlobalState.QueryText & "," & 금액 & ""
        GlobalState.QueryText = GlobalState.QueryText & ",'대리점 충전'"
        GlobalState.QueryText = GlobalState.QueryText & ",'대리점 " & EscapeSql(txt입출메모.Text) & " 에 정산 충전"
        GlobalState.QueryText = GlobalState.QueryText & "')"

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.QueryText) > 0 Then
            txt금액.Text = ""
            txt입출메모.Text = ""
        Else
            GlobalState.QueryText = ""
            GlobalState.QueryText = "INSERT INTO pointConsole_IO_Log ("
            GlobalState.QueryText = GlobalState.QueryText & "  입금일시, MbId, HQcode, 입금액, 세부입금종류, 입출메모 )"
            GlobalState.QueryText = GlobalState.QueryText & " VALUES ("
            GlobalState.QueryText = GlobalState.QueryText & "'" & 시작일자 & "' "
            GlobalState.QueryText = GlobalState.QueryText & ",'" & EscapeSql(GlobalState.DatabaseName) & "'"
            GlobalState.QueryText = GlobalState.QueryText & ",'" & EscapeSql(GlobalState.CurrentUser) & "'"
            GlobalState.QueryText = GlobalState.QueryText & "," & 금액 & ""
            GlobalState.QueryText = GlobalState.QueryText & ",'영업점 입금'"
            GlobalState.QueryText = GlobalState.QueryText & ",'" & EscapeSql(txt입출메모.Text) & " 에 포인트 충전"
            GlobalState.QueryText = GlobalState.QueryText & "')"

            If ServerRegistry.Server01.ExecuteSQL(GlobalState.QueryText) <> -1 Then
                txt금액.Text = ""
                txt입출메모.Text = ""
            Else
                MsgBox("포인트 충전을 실패 하였습니다.", MsgBoxStyle.Critical)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each width change updates mSize and rewrites the whole file. Setting widths in dbg충전내역size조정
    ''' also fires this event, once for each column whose width changes.
    ''' </summary>
    Private Sub dbg충전내역_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dbg충전내역.ColumnWidthChanged
        mSize(e.Column.Index) = dbg충전내역.Columns(e.Column.Index).Width
        Call GridSize저장하기()
    End Sub
    ''' <summary>
    ''' A stored width below 20 becomes 100. A missing file leaves mSize at 0, so every column opens
    ''' at 100.
    ''' </summary>
    Sub dbg충전내역size조정()
        On Error Resume Next
        Dim i As Integer
        For i = 0 To ColSize
            If mSize(i) < 20 Then
                mSize(i) = 100
            End If
            dbg충전내역.Columns(i).Width = mSize(i)
        Next
    End Sub

    Sub GridSize읽어오기()
        On Error Resume Next
        Dim i As Integer

        ' A missing or short file raises errors that are skipped, and the widths not read stay as
        ' they were.
        FileOpen(1, My.Application.Info.DirectoryPath & "\m_node_.config", OpenMode.Input)

        For i = 0 To ColSize
            Input(1, mSize(i))
        Next

        FileClose(1)
    End Sub

    Sub GridSize저장하기()
        On Error Resume Next
        Dim i As Integer

        ' Output mode replaces the file each time. File number 1 is shared with the read routine,
        ' so the two must not overlap.
        FileOpen(1, My.Application.Info.DirectoryPath & "\m_node_.config", OpenMode.Output)

        For i = 0 To ColSize
            Write(1, mSize(i))
        Next

        FileClose(1)

    End Sub

    ''' <summary>
    ''' Takes the combo text as the agent code and runs the full reload, including the agent list.
    ''' </summary>
    Private Sub cmb대리점명_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)


        GlobalState.DatabaseName = cmb대리점명.Text
        기본내용읽기()

    End Sub

    ''' <summary>
    ''' Fires on every change to the text, so each typed character runs both queries with the
    ''' partial text as the code.
    ''' </summary>
    Private Sub cmb대리점명_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb대리점명.TextChanged

        GlobalState.DatabaseName = cmb대리점명.Text
        포인트내역보기()
        대리점잔액읽어오기()

    End Sub

    Private Sub btn내역보기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn내역보기.Click
        포인트내역보기()
        대리점잔액읽어오기()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frm_SMS충전하기.Show()
    End Sub

    ''' <summary>
    ''' Setting the combo text also raises its TextChanged when the text differs, which runs both
    ''' loads a second time.
    ''' </summary>
    Private Sub dbg명단_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbg명단.SelectionChanged
        On Error Resume Next
        GlobalState.DatabaseName = dbg명단.CurrentRow.Cells("대리점코드").Value.ToString
        cmb대리점명.Text = GlobalState.DatabaseName

        포인트내역보기()
        대리점잔액읽어오기()
    End Sub

    Private Sub cmb종류_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb종류.TextChanged
        포인트내역보기()
        대리점잔액읽어오기()

    End Sub
    ''' <summary>
    ''' After a date is picked, the history is reloaded and focus moves to btn확인, so the box does
    ''' not keep focus and reopen the picker.
    ''' </summary>
    Private Sub msk종료일자_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msk종료일자.GotFocus
        DatePickerHelper.PickDateIntoMaskedBox(msk종료일자, "")
        포인트내역보기()
        대리점잔액읽어오기()
        btn확인.Focus()
    End Sub

    Private Sub msk종료일자_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles msk종료일자.MaskInputRejected

    End Sub
    ''' <summary>
    ''' Both dates start at the server date, the first ten characters of its date-time text. Widths
    ''' are read before 기본내용읽기 binds any grid, so the first size adjustment uses the stored values.
    ''' </summary>
    Private Sub frm_대리점충전하기_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim 서버일시 As String
        Dim 오늘 As String

        서버일시 = ServerRegistry.Server01.GetSqlDateTime
        오늘 = Microsoft.VisualBasic.Left(서버일시, 10)

        msk검색시작일자.Text = 오늘
        msk종료일자.Text = 오늘

        RecordLoader.FillComboWithNonEmptyValues(cmb대리점명)

        GridSize읽어오기()

        ' Only the 본사 level reads the branch balance into the title bar.
        If GlobalState.UserLevel = "대리점장" Then
            cmb대리점명.Visible = True
        ElseIf GlobalState.UserLevel = "본사" Then
            지사잔액읽어오기()
        End If

        기본내용읽기()
        btn확인.Focus()
    End Sub

    ''' <summary>
    ''' Rows are ordered newest first and only the first is read. With no row, BranchBalance stays 0
    ''' and the title shows 0.
    ''' </summary>
    Public Sub 지사잔액읽어오기()
        Dim reader As SqlDataReader = Nothing
        Dim myConnection As New SqlConnection
        Dim sqlstr As String
        Dim reccnt As Integer

        reccnt = 0
        sqlstr = ""

        sqlstr = "select  * " & " from Member_point_log  "
        sqlstr = sqlstr & " where MbId  = '" & EscapeSql(GlobalState.CurrentUser) & "'"
        sqlstr = sqlstr & " order by idx desc"

        GlobalState.BranchBalance = 0

        ServerRegistry.Server01.GetReader(myConnection, sqlstr, reader)
        If reader.Read Then
            GlobalState.BranchBalance = reader("현재잔액")
        End If

        ServerRegistry.Server01.CloseReader(myConnection, reader)
        Me.Text = GlobalState.CurrentUser & "  포인트 잔액: " + Format(GlobalState.BranchBalance, "#,##0")
    End Sub

    Private Sub msk검색시작일자_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msk검색시작일자.GotFocus


        DatePickerHelper.PickDateIntoMaskedBox(msk검색시작일자, "")
        포인트내역보기()
        대리점잔액읽어오기()
        btn확인.Focus()
    End Sub

    Private Sub dbg명단_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg명단.CellContentClick

    End Sub

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal, for example a'b
    ''' becomes a''b.
    ''' </summary>
    Private Function EscapeSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
End Class
End Namespace
