' Builds reports of the 고용보험 column of Z_50_입금자리스트, joined with 건수 from 전송현황_일별, by running SQL
' through DataAccess2.ServerRegistry.Server01 and binding each result to a DataGridView that can
' be exported to .xls. Every query reads the shared window fields s_시작일자 and s_종료일자, so one of the
' two date routines must run first, as Load does. Selection flows downward: a click in DBG_서버명
' fills DBG_대리점명, a mouse-up there stores a 배달원코드 in 기사_변경됨 and fills DBG_기사리스트, and a click there
' fills the two detail grids. The statistics buttons load rows with zero placeholders for 출근일수 and
' 배달건수, which 배달건수_배달일수_통계보기 and 해당기사_출근_배달건수_정리하기 then fill in.
Imports System.Drawing.Color
Imports Microsoft.Office.Interop

Namespace ZENNENO
Public Class FRM_0_통계_A_고용보험수납리스트
    ''' <summary>
    ''' Name of the last DBG_서버명 row loaded. CellClick reloads only when the clicked name differs
    ''' from it, and it is reset to "" after a failed query so the next click on the same row tries
    ''' again.
    ''' </summary>
    Dim 대리점_변경됨 As String = ""
    ''' <summary>
    ''' Trimmed 배달원코드 picked in DBG_대리점명, or the literal "포스단독사용", which 해당_배달원읽어오기 treats as "no
    ''' code filter". Every query that uses it doubles single quotes first.
    ''' </summary>
    Dim 기사_변경됨 As String = ""

    Dim dt_기사리스트 As DataTable
    Dim da_기사리스트 As SqlClient.SqlDataAdapter


    Dim dt_기사상세내역 As DataTable
    Dim da_기사상세내역 As SqlClient.SqlDataAdapter

    Dim dt_배달원별_통계 As DataTable
    Dim da_배달원별_통계 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' This pair is reused by both statistics buttons, the full export and DBG_기사리스트_CellClick, so
    ''' DBG_배달원_통계 and DBG_기사배달내역보기 are fed from the same fields.
    ''' </summary>
    Dim dt_배달내역 As DataTable
    Dim da_배달내역 As SqlClient.SqlDataAdapter

    Dim dt_배달원별_일별건수 As DataTable
    Dim da_배달원별_일별건수 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Window bounds as "yyyy-MM-dd 00:00:00.000" strings, concatenated straight into each BETWEEN
    ''' clause. Both stay "" until a date routine runs.
    ''' </summary>
    Dim s_시작일자 As String = ""
    Dim s_종료일자 As String = ""

    Dim dt_전체수납리스트 As DataTable
    Dim da_전체수납리스트 As SqlClient.SqlDataAdapter

    Private Sub FRM_0_통계_A_고용보험수납리스트_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Leaves only the 총합계 row. CellClick ignores rows starting with 총합, and Btn_검색_Click's
        ' loop from row 3 does nothing while only one row exists.
        Me.DBG_서버명.RowCount = 1
        Me.DBG_서버명.Rows(0).Cells(0).Value = "총합계"
        Me.DBG_서버명.ClearSelection()

        '시작일을 이달 1일로
        Me.msk검색시작일자.Text = Format(Now, "yyyy-MM-01")
        ' The end box is filled, but neither date routine reads it. The window always runs from
        ' the start date to one month later.
        Me.msk검색종료일자.Text = Format(Now, "yyyy-MM-25")
        일자검색하기()

    End Sub

    Private Sub DBG_대리점명_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_대리점명.CellContentClick

    End Sub

    Private Sub DBG_서버명_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_서버명.CellClick
        Dim i_대리점 As Integer
        Dim cmd_str As String

        ' Header clicks arrive with RowIndex -1 and would fail on Rows(-1).
        If e.RowIndex < 0 Then Exit Sub

        If Mid(Me.DBG_서버명.Rows(e.RowIndex).Cells(0).Value.ToString, 1, 2) = "총합" Then
        Else
            ' Rows whose first cell starts with "--" load nothing.
            If Mid(Me.DBG_서버명.CurrentRow.Cells(0).Value.ToString, 1, 2) = "--" Then Exit Sub

            i_대리점 = e.RowIndex

            If 대리점_변경됨 <> Me.DBG_서버명.CurrentRow.Cells(0).Value.ToString Then
                대리점_변경됨 = Me.DBG_서버명.CurrentRow.Cells(0).Value.ToString
                해당서버_대리점읽기(i_대리점)

                ' The query has no condition on the clicked row's name. It groups every row in the
                ' window by 배달원명 and 배달원코드, and it aliases the code as C_배달원 so that
                ' DBG_대리점명_CellMouseUp can read it by column name.
                cmd_str = "SELECT  배달원명, SUM(고용보험) AS S_고용보험, 배달원코드 AS C_배달원 "
                cmd_str += " FROM  Z_50_입금자리스트 "
                cmd_str += " WHERE "
                cmd_str += " 일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "
                cmd_str += " GROUP BY 배달원명, 배달원코드 "
                cmd_str += " ORDER BY 배달원명 "

                If Not DataAccess2.ServerRegistry.Server01.GetDatatable(cmd_str, da_기사리스트, dt_기사리스트) Then 대리점_변경됨 = "" : Exit Sub

                Me.DBG_대리점명.DataSource = dt_기사리스트
                ' Indexes follow the SELECT order: 0 is 배달원명 and 1 is S_고용보험. 배달원코드 (C_배달원) is
                ' column 2 and keeps its default width.
                Me.DBG_대리점명.Columns(0).Width = 180
                Me.DBG_대리점명.Columns(1).Width = 100
                Me.DBG_대리점명.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Me.DBG_대리점명.Columns(1).DefaultCellStyle.Format = "###,###,###,###,###"
                Me.DBG_대리점명.ClearSelection()
            End If
        End If
    End Sub

    Private Sub DBG_서버명_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_서버명.CellContentClick

    End Sub

    Private Sub Btn_대리점합계액셀_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_대리점합계액셀.Click

        ' The timestamp down to the second gives each export its own file name under the
        ' application folder.
        ScriptTools.Helpers.ExportGrid(DBG_대리점명, My.Application.Info.DirectoryPath + "\고용보험수납리스트_대리점별_" + Format(Now, "yyyyMMdd_HHmmss") + ".xls", True)

    End Sub

    ''' <summary>
    ''' Copies the selected name into GlobalState.SI_start_일자 before ServerSetup.Configure runs. It
    ''' then reads one window-wide SUM of 고용보험 and writes it into the S_적립금액 cell of row i_대리점.
    ''' </summary>
    Sub 해당서버_대리점읽기(i_대리점 As Integer)

        AppGlobals.GlobalState.SI_start_일자 = 대리점_변경됨

        ServerLauncher.ServerSetup.Configure()

        Dim cmd_str As String = ""
        Dim DR_MAIN As SqlClient.SqlDataReader = Nothing
        Dim DB_CON = New SqlClient.SqlConnection

        cmd_str = "SELECT     SUM(고용보험) AS S_보험"
        cmd_str += " FROM  Z_50_입금자리스트 "
        cmd_str += " WHERE "
        cmd_str += " 일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "
        cmd_str += " "
        Dim s_보험 As Long = 0

        Try
            DataAccess2.ServerRegistry.Server01.GetReader(DB_CON, cmd_str, DR_MAIN)

            ' An aggregate without GROUP BY returns exactly one row, so this loop runs once. s_보험
            ' keeps 0 if no row is read.
            While DR_MAIN.Read
                s_보험 = Val(DR_MAIN.Item("S_보험"))

            End While

            DataAccess2.ServerRegistry.Server01.CloseReader(DB_CON, DR_MAIN)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            DataAccess2.ServerRegistry.Server01.CloseReader(DB_CON, DR_MAIN)
        End Try

        Me.DBG_서버명.Rows(i_대리점).Cells("S_적립금액").Value = s_보험
        Me.DBG_서버명.Columns("S_적립금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DBG_서버명.Columns("S_적립금액").DefaultCellStyle.Format = "###,###,###,###,###"

    End Sub


    Private Sub DBG_대리점명_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DBG_대리점명.CellMouseUp
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        ' Making the clicked cell current keeps the highlighted row the same as the one whose code
        ' is read next. The C_배달원 column exists only after CellClick's query has bound the grid.
        DBG_대리점명.CurrentCell = DBG_대리점명.Rows(e.RowIndex).Cells(e.ColumnIndex)

        기사_변경됨 = DBG_대리점명.Rows(e.RowIndex).Cells("C_배달원").Value.ToString.Trim

        해당_배달원읽어오기()
    End Sub

    ''' <summary>
    ''' Lists every Z_50_입금자리스트 row in the window for 기사_변경됨, ordered by 대리점명 and then 일자, into
    ''' DBG_기사리스트. DBG_기사리스트_CellClick later reads that grid's 대리점명 column by name.
    ''' </summary>
    Sub 해당_배달원읽어오기()
        Dim cmd_str As String

        cmd_str = "SELECT  "
        cmd_str += " 일자, 저장일시, 배달원코드, 배달원명, 직급구분, 입금계좌번호, 입금구분, 업체명 "
        cmd_str += " ,   면적, 호수, 동산개별, 품명, 금액, 입금자, 고용보험, 대리점명"
        cmd_str += " FROM Z_50_입금자리스트"
        cmd_str += " WHERE "
        cmd_str += " 일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "

        ' The sentinel skips the code filter, so the whole window is listed.
        If 기사_변경됨 = "포스단독사용" Then
        Else
            cmd_str += " AND  배달원코드 = '" + 기사_변경됨.Replace("'", "''") + "' "
        End If

        cmd_str += " ORDER BY 대리점명 , 일자 "

        Dim tmp_bool As Boolean = DataAccess2.ServerRegistry.Server01.GetDatatable(cmd_str, da_기사상세내역, dt_기사상세내역)
        If tmp_bool = False Then Exit Sub


        Me.DBG_기사리스트.DataSource = dt_기사상세내역
        ' Column 0 here is 일자, the first field selected.
        Me.DBG_기사리스트.Columns(0).Width = 180
        Me.DBG_기사리스트.Columns("업체명").Width = 180
        Me.DBG_기사리스트.Columns("입금자").Width = 100
        Me.DBG_기사리스트.Columns("고용보험").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DBG_기사리스트.Columns("고용보험").DefaultCellStyle.Format = "###,###,###,###,###"


        Me.DBG_기사리스트.ClearSelection()
        ' Lets the grid repaint before the handler returns.
        Application.DoEvents()
    End Sub

    Private Sub DBG_기사리스트_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DBG_기사리스트.CellContentClick
    End Sub

    Private Sub Btn_기사합계액셀_Click(sender As Object, e As EventArgs) Handles Btn_기사합계액셀.Click

        ScriptTools.Helpers.ExportGrid(DBG_기사리스트, My.Application.Info.DirectoryPath + "\고용보험수납리스트_기사리스트_" + Format(Now, "yyyyMMdd_HHmmss") + ".xls", True)

    End Sub

    Private Sub Btn_기사배달내역액셀_Click(sender As Object, e As EventArgs) Handles Btn_기사배달내역액셀.Click
        ScriptTools.Helpers.ExportGrid(DBG_기사배달내역보기, My.Application.Info.DirectoryPath + "\고용보험수납리스트_기사배달내역_" + Format(Now, "yyyyMMdd_HHmmss") + ".xls", True)

    End Sub


    ''' <summary>
    ''' Single-배달원 statistics. The columns come out as 0 코드, 1 명, 2 대리점명, 3 C_출근일수, 4 C_배달건수, 5
    ''' 직급구분, 6 C_입금횟수, 7 S_금액, 8 S_고용보험. The formats skip text column 5, and 해당기사_출근_배달건수_정리하기
    ''' writes into cells 3 and 4 of this layout.
    ''' </summary>
    Private Sub 색Btn_기사내역검_Click(sender As Object, e As EventArgs) Handles 색Btn_기사내역검.Click
        Me.Cursor = Cursors.WaitCursor

        Dim cmd_str As String = "SELECT  배달원코드, 배달원명, MAX(대리점명) AS 대리점명, "
        cmd_str += " 0 AS C_출근일수, 0 AS C_배달건수, MAX(직급구분) AS 직급구분, "
        cmd_str += " COUNT(*) AS C_입금횟수, SUM(금액) AS S_금액, SUM(고용보험) AS S_고용보험 "
        cmd_str += " FROM "
        cmd_str += " Z_50_입금자리스트 "
        cmd_str += " WHERE "
        cmd_str += " 일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "
        ' If no 배달원 has been picked, 기사_변경됨 is "", so this matches only rows whose 배달원코드 equals
        ' ''.
        cmd_str = cmd_str + " AND 배달원코드 = '" + 기사_변경됨.Replace("'", "''") + "' "
        cmd_str += " GROUP BY 배달원코드, 배달원명 "

        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(cmd_str, da_배달내역, dt_배달내역) Then
            Me.Cursor = Cursors.Default
        Else
            Me.DBG_배달원_통계.DataSource = dt_배달내역
            Me.DBG_배달원_통계.Columns(3).DefaultCellStyle.Format = "###,###,###,###,###"
            Me.DBG_배달원_통계.Columns(4).DefaultCellStyle.Format = "###,###,###,###,###"
            Me.DBG_배달원_통계.Columns(6).DefaultCellStyle.Format = "###,###,###,###,###"
            Me.DBG_배달원_통계.Columns(7).DefaultCellStyle.Format = "###,###,###,###,###"
            Me.DBG_배달원_통계.Columns(8).DefaultCellStyle.Format = "###,###,###,###,###"

            Application.DoEvents()
            Me.DBG_배달원_통계.ClearSelection()

            배달건수_배달일수_통계보기(1)

            ' Each early exit restores the cursor that was set to WaitCursor on entry.
            If Me.DBG_배달원_통계.RowCount > 0 Then
            Else : Me.Cursor = Cursors.Default : Exit Sub
            End If

            해당기사_출근_배달건수_정리하기()

            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Statistics for every 배달원. The window is recomputed first from the start box. The columns are
    ''' 0 코드, 1 명, 2 대리점명, 3 C_출근일수, 4 C_배달건수, 5 S_금액, 6 S_고용보험, 7 S_건수, so every column from 3 on
    ''' is formatted.
    ''' </summary>
    Private Sub Btn_서버전체내역_Click(sender As Object, e As EventArgs) Handles Btn_서버전체내역.Click
        Me.Cursor = Cursors.WaitCursor

        일자검색하기()

        Dim cmd_str As String = ""
        cmd_str += "SELECT  A.배달원코드, A.배달원명, A.대리점명, "
        cmd_str += " 0 AS C_출근일수, 0 AS C_배달건수, "
        cmd_str += " A.S_금액, A.S_고용보험, "
        cmd_str += " ISNULL(B.S_건수, 0) AS S_건수 "
        cmd_str += " FROM "
        cmd_str += " (SELECT 배달원코드, 배달원명, MAX(대리점명) AS 대리점명, "
        cmd_str += " SUM(금액) AS S_금액, SUM(고용보험) AS S_고용보험 "
        cmd_str += " FROM Z_50_입금자리스트 "
        cmd_str += " WHERE "
        cmd_str += " 일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "
        cmd_str += " GROUP BY 배달원코드, 배달원명 "
        cmd_str += " ) A "
        ' LEFT JOIN keeps every 배달원 found in Z_50_입금자리스트, and ISNULL turns a missing 전송현황_일별 total
        ' into 0. A 배달원 found only in 전송현황_일별 is not listed.
        cmd_str += " LEFT JOIN "
        cmd_str += " (SELECT 배달원코드, "
        cmd_str += " SUM(건수) AS S_건수 "
        cmd_str += " FROM "
        cmd_str += " 전송현황_일별 "
        cmd_str += " WHERE "
        cmd_str += " 일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "
        cmd_str += " GROUP BY 배달원코드 ) B "
        cmd_str += " ON A.배달원코드 = B.배달원코드 "
        cmd_str += " ORDER BY A.대리점명, A.배달원코드 "

        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(cmd_str, da_배달내역, dt_배달내역) Then
            Me.Cursor = Cursors.Default
        Else
            Me.DBG_배달원_통계.DataSource = dt_배달내역
            Me.DBG_배달원_통계.Columns(3).DefaultCellStyle.Format = "###,###,###,###,###"
            Me.DBG_배달원_통계.Columns(4).DefaultCellStyle.Format = "###,###,###,###,###"
            Me.DBG_배달원_통계.Columns(5).DefaultCellStyle.Format = "###,###,###,###,###"
            Me.DBG_배달원_통계.Columns(6).DefaultCellStyle.Format = "###,###,###,###,###"
            Me.DBG_배달원_통계.Columns(7).DefaultCellStyle.Format = "###,###,###,###,###"

            Me.DBG_배달원_통계.ClearSelection()

            배달건수_배달일수_통계보기(0)

            If Me.DBG_배달원_통계.RowCount > 0 Then
            Else : Me.Cursor = Cursors.Default : Exit Sub
            End If

            해당기사_출근_배달건수_정리하기()

            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub DBG_기사상세내역_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub Btn_기사배달내역전체액셀_Click(sender As Object, e As EventArgs) Handles Btn_기사배달내역전체액셀.Click
        ' Any answer other than OK leaves without querying.
        If MsgBox("접수 액셀을 출력 하시겠습니까?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
        Else : Exit Sub
        End If

        Dim cmd_str As String
        cmd_str = "SELECT  "
        cmd_str += " 금액, 일자, 저장일시, 배달원코드, 배달원명, 직급구분, 고용보험, 면적, 호수 "
        cmd_str += " , 입금계좌번호, 입금구분, 업체명, 동산개별, 품명, 입금자, 대리점명 "
        cmd_str += " FROM "
        cmd_str += " Z_50_입금자리스트 "
        cmd_str += " WHERE "
        cmd_str += " 일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "
        cmd_str += " ORDER BY 대리점명 , 일자 "


        Dim tmp_bool As Boolean = DataAccess2.ServerRegistry.Server01.GetDatatable(cmd_str, da_배달내역, dt_배달내역)

        If tmp_bool = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.DBG_기사배달내역보기.DataSource = dt_배달내역
        ' Indexes follow this SELECT: 0 금액, 6 고용보험, 7 면적, 8 호수.
        Me.DBG_기사배달내역보기.Columns(0).DefaultCellStyle.Format = "###,###,###,###,###"
        Me.DBG_기사배달내역보기.Columns(6).DefaultCellStyle.Format = "###,###,###,###,###"
        Me.DBG_기사배달내역보기.Columns(7).DefaultCellStyle.Format = "###,###,###,###,###"
        Me.DBG_기사배달내역보기.Columns(8).DefaultCellStyle.Format = "###,###,###,###,###"

        Application.DoEvents()
        Me.DBG_기사배달내역보기.ClearSelection()

        If Me.DBG_기사배달내역보기.RowCount > 0 Then
        Else : Me.Cursor = Cursors.Default : Exit Sub
        End If

        If MsgBox(Me.DBG_기사배달내역보기.RowCount & " 명 자료 입니다. 출력 하시겠습니까?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
        Else : Exit Sub
        End If

        ' In this format string only yyyy, MM and HH are replaced. The Korean characters and
        ' underscores are copied as they stand, so the name carries year, month and hour but no
        ' day or minute.
        ScriptTools.Helpers.ExportGrid(Me.DBG_기사배달내역보기, My.Application.Info.DirectoryPath + "\고용보험수납리스트_기사배달내역" + Format(Now, "yyyy년_MM의_일_HH의_분") + ".xls", True)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Btn_전체리스트엑셀_Click(sender As Object, e As EventArgs) Handles Btn_전체리스트엑셀.Click
        ' Only MM, dd and HH are replaced here, so the name carries no year or minute.
        ScriptTools.Helpers.ExportGrid(DBG_고용보험전체리스트보기, My.Application.Info.DirectoryPath + "\고용보험수납리스트_전체리스트_" + Format(Now, "MM의_dd의_HH의_분") + ".xls", True)

    End Sub
    ''' <summary>
    ''' Builds a per-day list for each 배달원. It joins 전송현황_일별 rows in the window to SQLDB_입력자 rows of
    ''' 사용자구분 '배달원' on ID, adding 본점단가, 타점단가, 직급 and 소속. It then joins the per-day SUM of 고용보험 on 일자
    ''' and 배달원코드.
    ''' </summary>
    Private Sub Btn_검색실행_Click(sender As Object, e As EventArgs) Handles Btn_검색실행.Click
        Me.Cursor = Cursors.WaitCursor

        ' Every path past this point calls ResumeLayout, whether or not the query succeeds.
        DBG_고용보험전체리스트보기.SuspendLayout()

        Dim cmd_str As String = "SELECT    "
        ' The 적립금액 column of 전송현황_일별 is renamed Z_40적립금액 so it does not clash with the 적립금액
        ' computed in Z_51. The grid formats both by these names.
        cmd_str += " Z_40.일자, Z_40.배달원코드, Z_40.배달원명, Z_40.건수 , Z_40.소속, Z_40.출근, Z_51.적립금액, Z_40.적립금액 AS Z_40적립금액, Z_40.본점단가, Z_40.타점단가, Z_40.직급 "
        cmd_str += " FROM  "
        cmd_str += " (SELECT A.*, B.본점 AS 본점단가, B.타점 AS 타점단가, B.직급   "
        cmd_str += " from   "
        cmd_str += " 전송현황_일별 A  "
        cmd_str += " left join    "
        cmd_str += " (SELECT 본점, 타점, 사용자명, ID, 전송,  대리점 AS 소속, 전송보험 AS 직급   "
        cmd_str += " from   "
        cmd_str += " SQLDB_입력자 "
        cmd_str += " WHERE   사용자구분 = '배달원') B  "
        cmd_str += " ON A.ID = B.ID "
        cmd_str += " WHERE  A.일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "
        cmd_str += " ) Z_40 "
        cmd_str += " left join "
        cmd_str += " (SELECT 일자, 배달원코드, SUM(고용보험) AS 적립금액 "
        cmd_str += " from "
        cmd_str += " Z_50_입금자리스트 "
        ' Z_51 has no date filter of its own. Only the join on 일자 limits it to days inside the
        ' window.
        cmd_str += " GROUP BY 일자, 배달원코드) Z_51 "
        cmd_str += " ON Z_40.일자 = Z_51.일자 "
        cmd_str += " AND Z_40.배달원코드 = Z_51.배달원코드 "
        cmd_str += " ORDER BY Z_40.소속, Z_40.일자, "
        cmd_str += " Z_40.배달원코드 "

        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(cmd_str, da_전체수납리스트, dt_전체수납리스트) Then
            Me.Cursor = Cursors.Default


            DBG_고용보험전체리스트보기.ResumeLayout()

            MsgBox("이상 입니다..", MsgBoxStyle.Critical)
        Else
            DBG_고용보험전체리스트보기.DataSource = dt_전체수납리스트
            DBG_고용보험전체리스트보기.Columns("건수").DefaultCellStyle.Format = "###,###,###,###,###"
            DBG_고용보험전체리스트보기.Columns("출근").DefaultCellStyle.Format = "###,###,###,###,###"
            DBG_고용보험전체리스트보기.Columns("적립금액").DefaultCellStyle.Format = "###,###,###,###,###"
            DBG_고용보험전체리스트보기.Columns("Z_40적립금액").DefaultCellStyle.Format = "###,###,###,###,###"
            DBG_고용보험전체리스트보기.Columns("본점단가").DefaultCellStyle.Format = "###,###,###,###,###"
            DBG_고용보험전체리스트보기.Columns("타점단가").DefaultCellStyle.Format = "###,###,###,###,###"
            DBG_고용보험전체리스트보기.Columns("직급").DefaultCellStyle.Format = "###,###,###,###,###"
            DBG_고용보험전체리스트보기.ClearSelection()

            DBG_고용보험전체리스트보기.ResumeLayout()

            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub msk검색시작일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk검색시작일자.MaskInputRejected

    End Sub

    Private Sub msk검색시작일자_MouseClick(sender As Object, e As MouseEventArgs) Handles msk검색시작일자.MouseClick
        ' Clicking the box opens the date picker helper, which fills it. The window is not
        ' recomputed until a date routine runs.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(Me.msk검색시작일자, "검색시작일자")
    End Sub

    Private Sub msk검색종료일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk검색종료일자.MaskInputRejected

    End Sub

    Private Sub msk검색종료일자_MouseClick(sender As Object, e As MouseEventArgs) Handles msk검색종료일자.MouseClick
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(Me.msk검색종료일자, "검색종료일자")
    End Sub

    Private Sub Btn_검색_Click(sender As Object, e As EventArgs) Handles Btn_검색.Click
        Dim d_시작일 As Date
        Dim d_종료일 As Date
        Dim s_시작 As String = ""
        Dim s_종료 As String = ""

        ' CDate throws if the masked text is not a valid date. DateAdd keeps the day of month,
        ' clamping it when it does not exist: a start on the 31st ends on the last day of the next
        ' month.
        d_시작일 = CDate(Me.msk검색시작일자.Text + " 00:00:00")
        Dim s_다음달 As String = Format(DateAdd("m", 1, d_시작일), "yyyy-MM-dd")
        d_종료일 = CDate(s_다음달)

        s_시작 = Format(d_시작일, "yyyy-MM-dd") + " 00:00:00.000"
        ' BETWEEN includes both ends, so rows stamped exactly at midnight of the end day fall
        ' inside the window.
        s_종료 = Format(d_종료일, "yyyy-MM-dd") + " 00:00:00.000"

        s_시작일자 = s_시작
        s_종료일자 = s_종료

        ' Only rows 3 to 10 that exist are refreshed; rows whose name starts with "--" are skipped,
        ' as in the click handler.
        For i_행 As Integer = 3 To Math.Min(10, Me.DBG_서버명.RowCount - 1)
            ' The loop assigns 대리점_변경됨 for each row it refreshes, so afterwards it holds the last
            ' refreshed row's name, and a CellClick on that row will not reload DBG_대리점명.
            If Mid(Me.DBG_서버명.Rows(i_행).Cells(0).Value.ToString, 1, 2) = "--" Then
            Else
                Dim i_대리점 As Integer = i_행
                대리점_변경됨 = Me.DBG_서버명.Rows(i_행).Cells(0).Value.ToString
                해당서버_대리점읽기(i_대리점)
            End If
        Next

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Same window computation as Btn_검색_Click, without refreshing any rows. For a start of
    ''' yyyy-MM-01 the window runs from that 1st at midnight to midnight on the 1st of the next
    ''' month.
    ''' </summary>
    Sub 일자검색하기()
        Dim d_시작일 As Date
        Dim d_종료일 As Date
        Dim s_시작 As String = ""
        Dim s_종료 As String = ""

        d_시작일 = CDate(Me.msk검색시작일자.Text + " 00:00:00")
        Dim s_다음달 As String = Format(DateAdd("m", 1, d_시작일), "yyyy-MM-dd")
        d_종료일 = CDate(s_다음달)

        s_시작 = Format(d_시작일, "yyyy-MM-dd") + " 00:00:00.000"
        s_종료 = Format(d_종료일, "yyyy-MM-dd") + " 00:00:00.000"

        s_시작일자 = s_시작
        s_종료일자 = s_종료
    End Sub

    ''' <summary>
    ''' Setting the sentinel makes 해당_배달원읽어오기 list every row in the window, whoever the 배달원.
    ''' </summary>
    Private Sub 전체기사_보기_Click(sender As Object, e As EventArgs)
        기사_변경됨 = "포스단독사용"
        해당_배달원읽어오기()
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub Btn_기사내역엑셀전송_Click(sender As Object, e As EventArgs) Handles Btn_기사내역엑셀전송.Click
        ScriptTools.Helpers.ExportGrid(DBG_배달원_통계, My.Application.Info.DirectoryPath + "\고용보험수납리스트_배달원통계_" + Format(Now, "yyyyMMdd_HHmmss") + ".xls", True)
    End Sub

    ''' <summary>
    ''' Counts distinct 일자 values and sums 건수 per 배달원 in 전송현황_일별. Argument 1 restricts the count to
    ''' 기사_변경됨. The result columns are 0 코드, 1 명, 2 C_출근일수, 3 C_배달건수, which 해당기사_출근_배달건수_정리하기 reads
    ''' by index. If the query fails, the grid keeps its previous contents.
    ''' </summary>
    Sub 배달건수_배달일수_통계보기(I_종류 As Integer)
        Dim cmd_str As String = "SELECT  배달원코드, 배달원명, "
        cmd_str += " COUNT(DISTINCT 일자) AS C_출근일수, "
        cmd_str += " SUM(건수) AS C_배달건수 "
        cmd_str += " FROM "
        cmd_str += " 전송현황_일별 "
        cmd_str += " WHERE "
        cmd_str += " 일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "

        If I_종류 = 1 Then cmd_str = cmd_str + " AND 배달원코드 = '" + 기사_변경됨.Replace("'", "''") + "' "

        cmd_str += " GROUP BY "
        cmd_str += " 배달원코드, "
        cmd_str += " 배달원명 "
        cmd_str += " ORDER BY "
        cmd_str += " 배달원코드, "
        cmd_str += " 배달원명 "

        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(cmd_str, da_배달원별_일별건수, dt_배달원별_일별건수) Then
        Else
            Me.DBG_배달원_일별건수.DataSource = dt_배달원별_일별건수
            Me.DBG_배달원_일별건수.ClearSelection()
        End If
    End Sub

    Private Sub Btn_일별건수보기_Click(sender As Object, e As EventArgs) Handles Btn_일별건수보기.Click
        ScriptTools.Helpers.ExportGrid(DBG_배달원_일별건수, My.Application.Info.DirectoryPath + "\고용보험수납리스트_일별건수_" + Format(Now, "yyyyMMdd_HHmmss") + ".xls", True)
    End Sub

    ''' <summary>
    ''' For each count row, this finds the first statistics row with the same trimmed code and name.
    ''' It copies the counts into that row's placeholder cells 3 and 4 and paints the whole row
    ''' yellow. Example: a statistics row (A01, name, 0, 0) and a count row (A01, name, 20, 340)
    ''' become (A01, name, 20, 340). Statistics rows with no match keep 0 and stay unpainted.
    ''' </summary>
    Sub 해당기사_출근_배달건수_정리하기()
        Dim s_이름 As String
        Dim s_코드 As String

        If Me.DBG_배달원_일별건수.RowCount > 0 Then
        Else
            Exit Sub
        End If

        s_코드 = ""
        s_이름 = ""

        ' The nested loops compare every count row against every statistics row. Exit For stops at
        ' the first match, so duplicate code and name pairs after it are never updated.
        For i As Integer = 0 To Me.DBG_배달원_일별건수.RowCount - 1
            s_코드 = Me.DBG_배달원_일별건수.Rows(i).Cells(0).Value.ToString.Trim
            s_이름 = Me.DBG_배달원_일별건수.Rows(i).Cells(1).Value.ToString.Trim

            For j As Integer = 0 To Me.DBG_배달원_통계.RowCount - 1
                If Me.DBG_배달원_통계.Rows(j).Cells(0).Value.ToString.Trim = s_코드 And Me.DBG_배달원_통계.Rows(j).Cells(1).Value.ToString.Trim = s_이름 Then
                    Me.DBG_배달원_통계.Rows(j).Cells(3).Value = Me.DBG_배달원_일별건수.Rows(i).Cells(2).Value
                    Me.DBG_배달원_통계.Rows(j).Cells(4).Value = Me.DBG_배달원_일별건수.Rows(i).Cells(3).Value

                    For k As Integer = 0 To Me.DBG_배달원_통계.ColumnCount - 1
                        Me.DBG_배달원_통계.Rows(j).Cells(k).Style.BackColor = Color.Yellow
                    Next

                    Exit For
                End If
            Next
        Next
    End Sub

    Private Sub DBG_기사리스트_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBG_기사리스트.CellClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            Exit Sub
        End If

        ' This read runs before On Error Resume Next, so a missing 대리점명 column raises here.
        Dim s_대리점명 As String = Me.DBG_기사리스트.Rows(e.RowIndex).Cells("대리점명").Value.ToString

        ' From here on, any runtime error is skipped and the next statement runs.
        On Error Resume Next

        Dim cmd_str As String = "SELECT  일자, 배달원코드, 배달원명, 대리점명, 업체명, 품명, 입금구분, 입금자, 금액, 고용보험 "
        cmd_str += " FROM Z_50_입금자리스트 "
        cmd_str += " WHERE "
        Dim cmd_str2 As String
        cmd_str += " 일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "
        ' Limits the first detail list to the current 기사_변경됨 within the clicked row's 대리점명,
        ' showing a single 배달원's deposits for that 대리점.
        cmd_str += " AND 배달원코드 = '" + 기사_변경됨.Replace("'", "''") + "' AND 대리점명 = '" + s_대리점명.Replace("'", "''") + "' "
        cmd_str += " ORDER BY 일자 "

        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(cmd_str, da_배달원별_통계, dt_배달원별_통계) Then
            Exit Sub
        End If

        Me.DBG_기사_상세내역.DataSource = dt_배달원별_통계
        Me.DBG_기사_상세내역.Columns("금액").DefaultCellStyle.Format = "###,###,###,###,###"
        Me.DBG_기사_상세내역.Columns("입금구분").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DBG_기사_상세내역.Columns("업체명").Width = 180
        Me.DBG_기사_상세내역.Columns("입금자").Width = 100
        Me.DBG_기사_상세내역.Columns("고용보험").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DBG_기사_상세내역.Columns("고용보험").DefaultCellStyle.Format = "###,###,###,###,###"
        Me.DBG_기사_상세내역.ClearSelection()

        Me.Cursor = Cursors.WaitCursor

        cmd_str2 = "SELECT  "
        cmd_str2 += " 금액, 일자, 저장일시, 배달원코드, 배달원명, 직급구분, 고용보험, 면적, 호수 "
        cmd_str2 += " , 입금계좌번호, 입금구분, 업체명, 동산개별, 품명, 입금자, 대리점명 "
        cmd_str2 += " FROM "
        cmd_str2 += " Z_50_입금자리스트 "
        cmd_str2 += " WHERE "
        cmd_str2 += " 일자 between '" + s_시작일자 + "' AND '" + s_종료일자 + "' "
        ' The second query drops the 배달원 filter and lists every 배달원 of the same 대리점, ordered by
        ' code and then 일자, into DBG_기사배달내역보기.
        cmd_str2 = cmd_str2 + " AND 대리점명 = '" + s_대리점명.Replace("'", "''") + "' "
        cmd_str2 += " ORDER BY 배달원코드 , 일자 "

        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(cmd_str2, da_배달내역, dt_배달내역) Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.DBG_기사배달내역보기.DataSource = dt_배달내역
        ' This layout matches the full export's SELECT, so the same column indexes are formatted.
        Me.DBG_기사배달내역보기.Columns(0).DefaultCellStyle.Format = "###,###,###,###,###"
        Me.DBG_기사배달내역보기.Columns(6).DefaultCellStyle.Format = "###,###,###,###,###"
        Me.DBG_기사배달내역보기.Columns(7).DefaultCellStyle.Format = "###,###,###,###,###"
        Me.DBG_기사배달내역보기.Columns(8).DefaultCellStyle.Format = "###,###,###,###,###"

        Application.DoEvents()
        Me.DBG_기사배달내역보기.ClearSelection()

        If Me.DBG_기사배달내역보기.RowCount > 0 Then
        Else : Me.Cursor = Cursors.Default : Exit Sub
        End If

        Me.Cursor = Cursors.Default
    End Sub
End Class
End Namespace
