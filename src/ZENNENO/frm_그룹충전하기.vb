' Records point recharges for the user groups of the current branch (DatabaseName) and shows their
' balances and point history. On load it fills the date boxes, reads saved column widths, fills
' the group combo and calls 기본내용읽기, which loads two per-group final-balance lists into hidden
' grids, builds dbg명단 by matching group names against them, then loads the history of the group
' held in 선택그룹명. Picking a grid row or combo text sets 선택그룹명, which the history queries, the
' balance read and the writes use. Button1 checks the amount, selection and password, then charges
' through 가불금액충전하기 or 그룹금액_충전하기, which write entries, reload and reselect the group.
Imports System.Data.SqlClient
Imports System.Threading
Imports AppGlobals.GlobalState
Imports DataAccess2.ServerRegistry.Database
Imports DatePicking.DatePickerHelper
Imports App.Configuration.RecordLoader
Imports Mqtt.Bridge

Namespace ZENNENO
Public Class frm_그룹충전하기

    ''' <summary>
    ''' Empty until a grid row or combo text is chosen, and Button1 refuses to charge while it is
    ''' empty. 그룹금액_충전하기 overwrites it for each selected row, so after a batch it holds the last
    ''' selected group.
    ''' </summary>
    Dim 선택그룹명 As String = ""

#Region "**** Grid Size 불러오기&저장하기 ****"

    Const dbg명단Cnt = 8
    Const dbg충전내역Cnt = 9
    Dim dbg명단_Width(9) As Integer
    Dim dbg충전내역_Width(10) As Integer
#End Region


#Region "[변수]"
    ''' <summary>
    ''' Each query keeps its own adapter/table pair filled by GetDatatable: A group list, B charge
    ''' history, C advance history, D and E the two per-group balance lists.
    ''' </summary>
    Dim DT As DataTable
    Dim DA As SqlDataAdapter
    Dim DT_A As DataTable
    Dim DA_A As SqlDataAdapter
    Dim DT_B As DataTable
    Dim DA_B As SqlDataAdapter
    Dim DT_C As DataTable
    Dim DA_C As SqlDataAdapter
    Dim DT_E As DataTable
    Dim DA_E As SqlDataAdapter
    Dim DT_D As DataTable
    Dim DA_D As SqlDataAdapter

    Dim 대리점아이디 As String
    Dim 그룹아이디 As String
    Dim 그룹잔액 As Long

    'SQL 문자열에 넣을 값의 작은따옴표를 이스케이프한다.
    Private Function SqlQuote(ByVal value As String) As String
        ' Doubling each quote keeps the value inside the SQL literal, e.g. O'Neil becomes O''Neil.
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' The two balance lists must load before 그룹읽어오기, which looks up each group in them. With On
    ''' Error Resume Next a failing step does not stop the later ones.
    ''' </summary>
    Public Sub 기본내용읽기()

        On Error Resume Next

        '그룹별 잔액 원본을 읽고, 그룹명 리스트와 잔액 합계를 구한다.
        그룹_충전_잔액_원본_읽어오기()
        그룹가불_잔액_원본_읽어오기()
        그룹읽어오기()

        '포인트 내역 보기
        포인트내역보기()

    End Sub


    '그룹 리스트와 그룹별 가불포인트잔액, 가불잔액 보기
    Public Sub 그룹읽어오기()
        Dim SQL As String
        Dim cnt As Integer

        Dim 합계1 As Long
        Dim 합계2 As Long

        Dim 가불포인트잔액, 가불잔액 As Long

        합계1 = 0
        합계2 = 0

        가불포인트잔액 = 0
        가불잔액 = 0

        On Error Resume Next

        '1    read all  Grid Group List
        SQL = ""

        ' 그룹코드 is aliased to 그룹명 because the loop below reads the cell by that name.
        SQL = "SELECT 대리점,그룹코드 AS 그룹명" & " FROM 사용자그룹"
        SQL = SQL & " WHERE 대리점='" & SqlQuote(DatabaseName) & "'"
        SQL = SQL & " ORDER BY 대리점,그룹코드 ASC"

        If GetDatatable(SQL, DA_A, DT_A) = False Then
            MessageBox.Show("선택 사용자의 하위 사용자가 없습니다.")
            Exit Sub

        End If

        DBG_그룹명_원본.DataSource = DT_A
        cnt = DBG_그룹명_원본.RowCount
        ' With no groups, dbg명단 and the total label keep whatever they showed before.
        If cnt < 1 Then Exit Sub

        '2    Init dbg그룹명,잔액가불잔액
        dbg명단.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbg명단.Columns(1).DefaultCellStyle.Format = ""
        dbg명단.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbg명단.Columns(2).DefaultCellStyle.Format = ""

        ' dbg명단 is unbound, so its row count is set to match the source list and filled cell by
        ' cell.
        dbg명단.RowCount = cnt

        Dim str그룹명 As String = ""


        ' For each group, each balance list is scanned for the first row with the same name. The
        ' lists are ordered by Num descending, so the first match is the row with the highest Num.
        For ii = 0 To dbg명단.RowCount - 1
            str그룹명 = DBG_그룹명_원본.Rows(ii).Cells("그룹명").Value.ToString
            dbg명단.Rows(ii).Cells(0).Value = str그룹명 '''상호명

            가불포인트잔액 = 0
            가불잔액 = 0

            ' When a group has no row in a list, its cell is not written and zero is added to the
            ' total.
            If dbg_그룹_최종잔액_원본_리스트.RowCount > 0 Then
                For kk = 0 To dbg_그룹_최종잔액_원본_리스트.RowCount - 1
                    If str그룹명 = dbg_그룹_최종잔액_원본_리스트.Rows(kk).Cells("그룹명").Value.ToString Then
                        가불포인트잔액 = dbg_그룹_최종잔액_원본_리스트.Rows(kk).Cells("최종잔액").Value
                        dbg명단.Rows(ii).Cells(1).Value = 가불포인트잔액
                        Exit For
                    End If
                Next kk
            End If

            If dbg_그룹_가불_최종잔액_원본_리스트.RowCount > 0 Then
                For kk = 0 To dbg_그룹_가불_최종잔액_원본_리스트.RowCount - 1
                    If str그룹명 = dbg_그룹_가불_최종잔액_원본_리스트.Rows(kk).Cells("그룹명").Value.ToString Then
                        가불잔액 = dbg_그룹_가불_최종잔액_원본_리스트.Rows(kk).Cells("최종잔액").Value
                        dbg명단.Rows(ii).Cells(2).Value = 가불잔액
                        Exit For
                    End If
                Next kk
            End If

            합계1 = 합계1 + 가불포인트잔액
            합계2 = 합계2 + 가불잔액
        Next ii

        ' The Korean text and colon are literal in the pattern, so 합계1 = 1234500 shows as
        ' "가불포인트잔액: 1,234,500".
        lab잔액합계.Text = Format(합계1, "가불포인트잔액: #,##0") & Format(합계2, "        가불잔액:#,##0")


    End Sub


    Public Sub 포인트내역보기()

        On Error Resume Next

        If DatabaseName = "" Then Exit Sub


        '1  기간제한 (가능하면 일단 31일 제한  )
        Dim 검색시작달력 As Date
        Dim 검색종료달력 As Date
        Dim 날자차이 As Integer
        Dim cnt As Integer

        '1.1Check  [ . 입력된 기간체크-한달기간제한.. .]

        If Not IsDate(msk검색시작일자.Text) OrElse Not IsDate(msk검색종료.Text) Then
            MsgBox("검색 일자를 확인하세요.")
            Exit Sub
        End If

        검색시작달력 = CDate(msk검색시작일자.Text)
        검색종료달력 = CDate(msk검색종료.Text)

        날자차이 = DateDiff(DateInterval.Day, 검색시작달력, 검색종료달력)


        ' A range longer than 31 days is not loaded. Instead the end box is reset to the day after
        ' the start. For example, a start on the 1st and an end 35 days later gives 35 > 31.
        If 날자차이 > 31 Then
            MsgBox("조회 기간은 31일 이하로만 가능합니다.", vbCritical)
            검색종료달력 = DateAdd("d", 1, 검색시작달력)
            msk검색종료.Text = 검색종료달력
            Exit Sub
        End If

        '1.2fix Period
        Dim SD기간 As String = Format(검색시작달력, "yyyy-MM-dd") & " 00:00:00"
        ' The upper bound is midnight after the end day and is used with <, so the whole end day
        ' is included. A range ending on the 10th reads up to, but not including, 00:00:00 on the
        ' 11th.
        Dim ED기간 As String = Format(DateAdd("d", 1, 검색종료달력), "yyyy-MM-dd") & " 00:00:00"

        Dim SP기간 As String = ""

        SP기간 = " and (( 입력시간 >= '" & SD기간 & "') and ( 입력시간 < '" & ED기간 & "'))"

        '2 <Load 실행 [ 포인트내역 충전,사용내역보기 - 날자범위: 한달]
        '    먼저 선택된 대리점의 포인트 내역을 읽어온다.

        SQL = ""
        ' History rows for this branch whose 입력자 is the selected group, newest first.
        SQL = "SELECT Num ,입출금액,금액,입력시간,대리점,입력자,입출메모,입출종류,일괄입력번호 From dbo.포인트이력"
        SQL = SQL + " WHERE 대리점='" & SqlQuote(DatabaseName) & "'"
        SQL = SQL & " and 입력자='" & SqlQuote(선택그룹명) & "'"
        SQL = SQL & SP기간 '기간

        SQL = SQL & " ORDER BY Num DESC "

        If GetDatatable(SQL, DA_B, DT_B) = False Then
            Exit Sub
        End If

        dbg충전내역.DataSource = DT_B
        cnt = dbg충전내역.RowCount
        ' With no rows in the range, the advance grid below, read with the same query, is emptied
        ' too rather than left with the previous group's rows.
        If cnt < 1 Then Dbg_가불내역.DataSource = Nothing : Exit Sub

        ' Saved widths are applied as soon as the columns exist, before the amount columns are
        ' formatted.
        dbg충전내역size조정()

        dbg충전내역.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbg충전내역.Columns(4).DefaultCellStyle.Format = "#,##0"
        dbg충전내역.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbg충전내역.Columns(5).DefaultCellStyle.Format = "#,##0"

        '3.1  Read 가불내역

        SQL = ""
        SQL = "SELECT Num ,입출금액,금액,입력시간,대리점,입력자,입출메모,입출종류,일괄입력번호 From dbo.포인트이력"
        SQL = SQL & " WHERE 대리점='" & SqlQuote(DatabaseName) & "'"
        SQL = SQL & " and 입력자='" & SqlQuote(선택그룹명) & "'"
        SQL = SQL & SP기간 '기간

        SQL = SQL & " ORDER BY Num DESC "


        If GetDatatable(SQL, DA_C, DT_C) = False Then
            Exit Sub
        End If

        Dbg_가불내역.DataSource = DT_C


        ' Columns 4 and 5 are shown right-aligned with thousands separators, matching the charge
        ' grid.
        Dbg_가불내역.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Dbg_가불내역.Columns(4).DefaultCellStyle.Format = "#,##0"
        Dbg_가불내역.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Dbg_가불내역.Columns(5).DefaultCellStyle.Format = "#,##0"

        Dbg_가불내역.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


        ' This is called again now that Dbg_가불내역 has columns, because the same routine also sizes
        ' that grid.
        dbg충전내역size조정()

    End Sub

    ''' <summary>
    ''' Reloads balances, the group list and the history.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        기본내용읽기()

    End Sub

    ''' <summary>
    ''' Val returns 0 for non-numeric text. This routine does not check for zero; Button1 does
    ''' before it gets here. The entry is written as kind "충전" with an advance amount of 0 for
    ''' 선택그룹명.
    ''' </summary>
    Sub 충전하기()

        Dim 금액 As Long
        Dim 입출메모 As String

        Dim 가불액 As Long

        금액 = Val(txt금액.TextNoComma)

        입출메모 = "가불잔액 충전: " & txt입출메모.Text
        가불액 = 0

        '1  계정 Account거래 [충전] .....
        WriteLogEntry(금액, "충전", 가불액, 입출메모, 선택그룹명, DatabaseName)

    End Sub

    ''' <summary>
    ''' Sends one MQTT message built from the first user of a fixed group.
    ''' </summary>
    Public Sub 충전push발송()

        Dim dbcon As New SqlConnection
        Dim dbrd As SqlDataReader
        dbrd = Nothing


        On Error Resume Next

        '0.Read 해당 사용자 전화번호

        SQL = "SELECT 사용자아이디,사용자그룹,전화번호,메모번호 " & " FROM 사용자"
        SQL = SQL & " WHERE 사용자그룹= 'TALMETRA_PartnerTell13' "

        GetReader(dbcon, SQL, dbrd)

        If dbrd.Read Then
            Dim 전화번호 As String
            Dim 메모번호 As String
            Dim 전송메시지 As String

            전화번호 = Trim("" & dbrd("전화번호"))

            Dim chk As Integer = 0
            ' Waits up to six one-second sleeps for the MQTT connection. chk reaches 6 before the
            ' loop gives up, and the message is sent whether or not the connection came up.
            Do
                If MqttService.chk_con() = True Then
                    Exit Do
                Else
                    Thread.Sleep(1000)
                    chk += 1
                    If chk > 5 Then Exit Do
                End If
            Loop

            메모번호 = "Money" & 전화번호
            전송메시지 = "충전    " & 전화번호 & " " & 대리점아이디 & "  가맹점통장-MG"

            Call MqttService.Mqtt_Send_Msg(메모번호, 전송메시지)

        End If

        ' Runs whether or not a row was read, so the connection is always closed.
        CloseReader(dbcon, dbrd)

    End Sub


    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        기본내용읽기()

    End Sub

    Const dbg명단_내역Cnt = 9
    Dim dbg명단_내역_Width(12) As Integer


    ''' <summary>
    ''' Each resize stores the column's new width and rewrites the width file at once.
    ''' </summary>
    Private Sub dbg명단_내역_ColumnWidthChanged(
        ByVal sender As System.Object,
        ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dbg충전내역.ColumnWidthChanged
        dbg명단_내역_Width(e.Column.Index) = dbg충전내역.Columns(e.Column.Index).Width

        GridSize저장하기()

    End Sub

    ''' <summary>
    ''' Only the first nine columns are sized. Any stored width under 20, such as the 0 left by an
    ''' unread file, becomes 100. Both history grids get the same widths.
    ''' </summary>
    Public Sub dbg충전내역size조정()
        On Error Resume Next
        For ii = 0 To dbg명단_내역Cnt - 1
            If dbg명단_내역_Width(ii) < 20 Then
                dbg명단_내역_Width(ii) = 100
            End If
            dbg충전내역.Columns(ii).Width = dbg명단_내역_Width(ii)
            Dbg_가불내역.Columns(ii).Width = dbg명단_내역_Width(ii)

        Next ii
    End Sub

    ''' <summary>
    ''' Reads twelve values in the order GridSize저장하기 writes them. Slot 11 equal to 1000 marks a
    ''' file written by this form. Otherwise, including when the file is missing and the slots stay
    ''' 0, the defaults below are set, and the file is rewritten either way.
    ''' </summary>
    Public Sub GridSize읽어오기()
        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & "\GroupRcgSize.dat", OpenMode.Input)

        For ii = 0 To 11
            Input(1, dbg명단_내역_Width(ii))
        Next ii

        FileClose(1)
        If dbg명단_내역_Width(11) = 1000 Then
        Else
            dbg명단_내역_Width(11) = 1000

            dbg명단_내역_Width(0) = 86
            dbg명단_내역_Width(1) = 121
            dbg명단_내역_Width(2) = 130
            dbg명단_내역_Width(3) = 54
            dbg명단_내역_Width(4) = 51
            dbg명단_내역_Width(5) = 78
            dbg명단_내역_Width(6) = 300
            dbg명단_내역_Width(7) = 54
            dbg명단_내역_Width(8) = 90
            dbg명단_내역_Width(9) = 78


        End If
        FileClose(1)
        GridSize저장하기()

    End Sub


    ''' <summary>
    ''' Write emits the values in the delimited form that Input reads back in GridSize읽어오기.
    ''' </summary>
    Public Sub GridSize저장하기()
        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & "\GroupRcgSize.dat", OpenMode.Output)

        For ii = 0 To 11
            Write(1, dbg명단_내역_Width(ii))
        Next ii

        FileClose(1)

    End Sub

#End Region


#Region "[ComboBox/RadioButton/MsgBox]"
    '선택된 그룹의 최종잔액을 읽어온다.
    Public Sub 그룹잔액읽어오기()

        ' Only the newest 포인트이력 row for the group is used, because of the descending Num order.
        ' Its 최종잔액 goes into 그룹잔액 and the label.
        Dim dbcon As New SqlConnection
        Dim dbrd As SqlDataReader
        Dim i As Integer


        dbrd = Nothing

        i = 0

        Dim str잔액 As String

        str잔액 = "SELECT * from dbo.포인트이력"
        str잔액 = str잔액 & " where 대리점='" & SqlQuote(DatabaseName) & "' and 입력자='"
        str잔액 = str잔액 & SqlQuote(선택그룹명) & "' "
        str잔액 = str잔액 & " ORDER BY Num DESC"

        lab그룹잔액.Text = ""
        그룹잔액 = 0

        GetReader(dbcon, str잔액, dbrd)

        If dbrd.Read Then

            그룹잔액 = Val(dbrd("최종잔액"))
            lab그룹잔액.Text = Format(그룹잔액, "#,##0")

        Else
            그룹잔액 = 0
            ' With no history the balance is 0 and shown with the "금액 " prefix.
            lab그룹잔액.Text = Format(그룹잔액, "금액 #,##0")
        End If

        CloseReader(dbcon, dbrd)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        기본내용읽기()

    End Sub

    ''' <summary>
    ''' Although named for a selection change, this handles TextChanged, so each edit of the combo
    ''' text, including assignments from code, re-reads the balance.
    ''' </summary>
    Private Sub cmb그룹명_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb그룹명.TextChanged

        선택그룹명 = cmb그룹명.Text
        lab그룹명.Text = 선택그룹명

        그룹잔액읽어오기()

    End Sub


    Private Sub 그룹충전하기_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim scur날짜 As String

        ' The first ten characters of the server time are used as the date for both search boxes.
        scur날짜 = GetSqlDateTime()

        Dim SsScur날짜 As String
        SsScur날짜 = Strings.Left(scur날짜, 10)

        msk검색시작일자.Text = SsScur날짜
        msk검색종료.Text = SsScur날짜
        lab대리점명.Text = DatabaseName
        lab그룹명.Text = ""
        CMb_충전종류.Text = "현금충전"

        txt금액.Text = ""
        txt입출메모.Text = ""

        ' Widths are loaded before any grid is filled, so the first sizing call uses them.
        ' Clearing the selection afterwards leaves no group selected to charge.
        GridSize읽어오기()
        FillComboBox(cmb그룹명, DatabaseName)
        기본내용읽기()
        dbg명단.ClearSelection()

    End Sub

    Private Sub dbg충전내역_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg충전내역.CellContentClick

    End Sub
#End Region


    ''' <summary>
    ''' Fills the hidden grid whose 그룹명 and 최종잔액 columns supply column 1 of dbg명단.
    ''' </summary>
    Public Sub 그룹_충전_잔액_원본_읽어오기()
        Dim DBCon As New SqlConnection
        Dim DB_Reader As SqlDataReader
        Dim i As Integer
        Dim SQL_A As String


        DB_Reader = Nothing

        i = 0

        SQL_A = " SELECT  가불포인트잔액리스트.대리점,가불포인트잔액리스트.Num,가불포인트잔액리스트.그룹명,가불포인트잔액리스트.최종잔액  FROM 가불포인트잔액리스트 "

        SQL_A = SQL_A & " WHERE 대리점='" & SqlQuote(DatabaseName) & "'"

        SQL_A = SQL_A & " ORDER BY 가불포인트잔액리스트.Num DESC "

        If GetDatatable(SQL_A, DA_D, DT_D) = False Then
            Exit Sub
        End If

        dbg_그룹_최종잔액_원본_리스트.DataSource = DT_D


    End Sub

    ''' <summary>
    ''' Same as above for the list that supplies column 2 of dbg명단.
    ''' </summary>
    Public Sub 그룹가불_잔액_원본_읽어오기()


        Dim DBCon As New SqlConnection
        Dim DB_Reader As SqlDataReader
        Dim i As Integer
        Dim SQL_A As String


        DB_Reader = Nothing

        i = 0

        SQL_A = " SELECT  그룹가불잔액리스트.대리점,그룹가불잔액리스트.Num,그룹가불잔액리스트.그룹명,그룹가불잔액리스트.최종잔액  FROM 그룹가불잔액리스트 "

        SQL_A = SQL_A & " WHERE 대리점='" & SqlQuote(DatabaseName) & "'"

        SQL_A = SQL_A & " ORDER BY 그룹가불잔액리스트.Num DESC "

        If GetDatatable(SQL_A, DA_E, DT_E) = False Then
            Exit Sub
        End If

        dbg_그룹_가불_최종잔액_원본_리스트.DataSource = DT_E


    End Sub

    ''' <summary>
    ''' The amount box is tinted for every type except 가불잔액충전, which shows white.
    ''' </summary>
    Private Sub cmb그룹명_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMb_충전종류.SelectedIndexChanged

        If CMb_충전종류.Text <> "가불잔액충전" Then
            txt금액.BackColor = Color.FromArgb(255, 234, 212)
        Else
            txt금액.BackColor = System.Drawing.Color.White
        End If

    End Sub

    Private Sub txt금액_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt금액.GotFocus
        If CMb_충전종류.Text <> "가불잔액충전" Then
            txt금액.BackColor = Color.FromArgb(255, 234, 212)
        Else
            txt금액.BackColor = System.Drawing.Color.White
        End If

    End Sub

    Private Sub txt금액_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt금액.TextChanged

    End Sub

    ''' <summary>
    ''' Writes a 충전 entry for each selected row, setting 선택그룹명 first. When called from Button1 the
    ''' type is never 가불잔액충전, so only 충전하기 runs per row.
    ''' </summary>
    Public Sub 그룹금액_충전하기()


        Dim i As Integer
        Dim ii As Integer


        For i = 0 To dbg명단.RowCount - 1
            If dbg명단.Rows(i).Selected = True Then
                선택그룹명 = (dbg명단.Rows(i).Cells(0).Value.ToString())
                충전하기()

                If CMb_충전종류.Text = "가불잔액충전" Then
                    가불_충전하기()
                End If
            End If

        Next

        txt금액.Text = ""

        충전push발송()
        기본내용읽기()
        dbg명단.ClearSelection()

        '마지막으로 충전한 그룹을 다시 선택한다.
        If dbg명단.RowCount > 0 Then

            ' After the reload clears the selection, the row of the last charged group is found by
            ' name, scrolled to, and its columns 1 and 2 are copied into the labels.
            For ii = 0 To dbg명단.RowCount - 1
                If dbg명단.Rows(ii).Cells(0).Value.ToString = 선택그룹명 Then
                    dbg명단.Rows(ii).Selected = True
                    dbg명단.FirstDisplayedScrollingRowIndex = ii

                    lab그룹잔액.Text = Format(dbg명단.Rows(ii).Cells(1).Value, "#,##0")
                    lab그룹_가불_포인트잔액.Text = Format(dbg명단.Rows(ii).Cells(2).Value, "#,##0")
                    Exit For
                End If
            Next ii
        End If

    End Sub

    Public Sub 가불금액충전하기()

        가불_충전하기()

    End Sub

    ''' <summary>
    ''' Writes an advance entry for 선택그룹명. A zero amount stops with a message before anything is
    ''' written.
    ''' </summary>
    Public Sub 가불_충전하기()

        Dim 금액 As Long
        Dim 입출메모 As String

        Dim 가불액 As Long
        Dim ii As Integer
        금액 = Val(txt금액.TextNoComma)
        If 금액 = 0 Then
            MsgBox("금액을 입력해주십시요.", vbCritical)
            Exit Sub
        End If
        가불액 = 0

        ' Type 가불잔액충전 writes kind "가불잔액충전" with the memo prefix "가불잔액 충전:". Any other type writes
        ' "그룹가불충전" with "그룹가불잔액 충전:".
        If CMb_충전종류.Text = "가불잔액충전" Then

            입출메모 = "가불잔액 충전:" & txt입출메모.Text
            WriteErrorLog(금액, "가불잔액충전", 가불액, 입출메모, DatabaseName, 선택그룹명)

        Else
            입출메모 = "그룹가불잔액 충전:" & txt입출메모.Text
            WriteErrorLog(금액, "그룹가불충전", 가불액, 입출메모, DatabaseName, 선택그룹명)

        End If

        기본내용읽기()
        dbg명단.ClearSelection()
        txt금액.Text = ""
        ' The type is reset so the next charge does not repeat an advance by default.
        CMb_충전종류.Text = "현금충전"

        If dbg명단.RowCount > 0 Then
            For ii = 0 To dbg명단.RowCount - 1
                If dbg명단.Rows(ii).Cells(0).Value.ToString = 선택그룹명 Then
                    dbg명단.Rows(ii).Selected = True
                    dbg명단.FirstDisplayedScrollingRowIndex = ii

                    lab그룹잔액.Text = Format(dbg명단.Rows(ii).Cells(1).Value, "#,##0")
                    lab그룹_가불_포인트잔액.Text = Format(dbg명단.Rows(ii).Cells(2).Value, "#,##0")

                    Exit For
                End If
            Next ii
        End If
    End Sub


    ''' <summary>
    ''' The checks run in order: nonzero amount (commas removed, so "1,000" is 1000), a chosen
    ''' group, then the password. A wrong password clears the amount and nothing is written.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim 금액 As Long

        금액 = Val(txt금액.TextNoComma)

        If 금액 = 0 Then
            MsgBox("금액을 입력해주십시요.", vbCritical)
            Exit Sub
        End If

        If 선택그룹명 = "" Then
            MsgBox("충전할 사용자를 선택해주십시요.", vbCritical)
            Exit Sub
        End If

        Dim i As Integer

        ' The number of selected rows is kept in SelectedCount for code outside this form.
        SelectedCount = 0

        For i = 0 To dbg명단.RowCount - 1
            If dbg명단.Rows(i).Selected = True Then
                SelectedCount = SelectedCount + 1
            End If
        Next

        '************ 비번입력 doDialod 사용 ************
        InputPassword = ""

        ' The modal dialog is expected to set InputPassword. It was cleared just above, so a value
        ' left from an earlier prompt cannot match LoginPassword.
        frm_사용자암호입력.ShowDialog()

        If InputPassword = LoginPassword Then
        Else
            MsgBox("암호가 일치하지 않습니다.", vbCritical)
            txt금액.Text = ""
            Exit Sub
        End If

        If CMb_충전종류.Text = "가불잔액충전" Then
            가불금액충전하기()

        Else
            그룹금액_충전하기()

        End If

    End Sub

    ''' <summary>
    ''' Header clicks give index -1 and are ignored. Otherwise the clicked row's group becomes 선택그룹명
    ''' and the form is reset for a cash charge.
    ''' </summary>
    Private Sub dbg명단_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg명단.CellMouseUp


        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
            Exit Sub
        End If
        dbg명단.CurrentCell = dbg명단.Rows(e.RowIndex).Cells(e.ColumnIndex)

        On Error Resume Next

        선택그룹명 = (dbg명단.CurrentRow.Cells(0).Value.ToString)

        lab그룹명.Text = 선택그룹명
        ' Setting the combo text fires its TextChanged handler, which reads the balance once more.
        cmb그룹명.Text = 선택그룹명
        CMb_충전종류.Text = "현금충전"
        txt금액.Text = ""
        txt금액.BackColor = System.Drawing.Color.White

        포인트내역보기()
        그룹잔액읽어오기()

        ' This overwrites the label set by 그룹잔액읽어오기, so it ends up showing the grid's column 1
        ' value.
        lab그룹잔액.Text = Format(dbg명단.Rows(e.RowIndex).Cells(1).Value, "#,##0")
        lab그룹_가불_포인트잔액.Text = Format(dbg명단.Rows(e.RowIndex).Cells(2).Value, "#,##0")

    End Sub


    Private Sub dbg명단_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg명단.CellContentClick

    End Sub

    Private Sub btn_엑셀전송_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_엑셀전송.Click
        ' Only the charge history grid is exported.
        Call ExportGridToExcel(dbg충전내역, My.Application.Info.DirectoryPath & "\TALMETRA\그룹충전내역.xls", True)
    End Sub

    Private Sub msk검색시작일자_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles msk검색시작일자.MaskInputRejected

    End Sub

    Private Sub msk검색시작일자_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles msk검색시작일자.MouseDoubleClick

    End Sub

    Private Sub msk검색시작일자_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msk검색시작일자.Click
        ' Each date pick reloads everything. The range check in 포인트내역보기 rejects spans over 31
        ' days.
        PickDateIntoMaskedBox(msk검색시작일자, "0000-00-00")
        기본내용읽기()
    End Sub

    Private Sub msk검색종료_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msk검색종료.Click
        PickDateIntoMaskedBox(msk검색종료, "0000-00-00")
        기본내용읽기()

    End Sub

    Private Sub msk검색종료_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles msk검색종료.MaskInputRejected

    End Sub

    Private Sub msk검색종료_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles msk검색종료.MouseDoubleClick

    End Sub
End Class
End Namespace
