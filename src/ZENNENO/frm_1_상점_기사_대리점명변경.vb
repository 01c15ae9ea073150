' Renames records from one agency to another. On load, a list of agency names (the first five
' characters of 상호) is read into DBG_리스트_대리점_BK and copied into two visible grids: a source grid
' and a target grid. Clicking a source row loads every 거래처 whose first five characters equal that
' name into the store and driver backing grids. Those backing grids are then filtered by the
' search boxes into checkbox grids. Btn_이동예약하기 runs one stored procedure for each checked driver
' row and another for each checked store row, passing the row name, ls_대리점전 and ls_대리점후. The _BK
' grids hold the unfiltered data, and every search rebuilds the visible grid from them.
Namespace ZENNENO
Public Class frm_1_상점_기사_대리점명변경
    ''' <summary>
    ''' Each DataTable and adapter pair is filled by GetDatatable and then bound to a matching _BK
    ''' grid; AD_상점자료 and ZDC_상점자료 are reused by both store queries, so the latest query replaces
    ''' the earlier result.
    ''' </summary>
    Dim ZDC_상점자료 As DataTable
    Dim AD_상점자료 As SqlClient.SqlDataAdapter

    Dim ZDC_기사자료 As DataTable
    Dim AD_기사자료 As SqlClient.SqlDataAdapter

    Dim ZDC_대리점자료 As DataTable
    Dim AD_대리점자료 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' These flags flip on every click of the select-all buttons, so the first click checks all
    ''' rows and the next clears them, whatever state single rows were in.
    ''' </summary>
    Dim BOL_전체선택 As Boolean = False
    Dim BOL_전체선택_상점 As Boolean = False

    ''' <summary>
    ''' ls_대리점 holds the last source actually loaded, ls_대리점전 the source clicked, and ls_대리점후 the
    ''' target clicked in DBG_변경_리스트_대리점.
    ''' </summary>
    Dim ls_대리점 As String = ""
    Dim ls_대리점전 As String = ""
    Dim ls_대리점후 As String = ""

    Private Sub frm_1_상점_기사_대리점명변경_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Me.DBG_리스트_상점.Rows.Clear()

        Me.DBG_리스트_기사.Rows.Clear()
        Me.DBG_리스트_대리점.Rows.Clear()

        '권한관리에 따른 보안설정
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then

        End If

        ' Only this branch queries the server and fills the backing grid and the target grid; the
        ' other branch puts the single DatabaseName value into the source grid.
        If AppGlobals.GlobalState.관리자여부 Or App.DataAccess.ReportBuilder.FailedCount = 1 Then
            '관리자에 따른 에이전트 로드
            Call 센터대리점읽기_20181128_2(True)

        Else
            '지사(대리점) 과 같은 경우
            Me.DBG_리스트_대리점.RowCount = 1
            Me.DBG_리스트_대리점.Rows(0).Cells(0).Value = AppGlobals.GlobalState.DatabaseName

        End If
        ' Nothing starts selected, because a source or target counts as chosen only through the
        ' CellMouseUp handlers.
        Me.DBG_리스트_대리점.ClearSelection()
        Me.DBG_변경_리스트_대리점.ClearSelection()
    End Sub
    ''' <summary>
    ''' Reads the distinct first five characters of 상호 from ZENNENO_SANG_CLI rows with the fixed PC명
    ''' value and the current 사업자번호, sorted, and binds them to the agency backing grid; on failure
    ''' it shows a message and leaves the grid bound as before.
    ''' </summary>
    Public Sub 선택대리점_기본읽어오기_20241127()

        Dim SQL다른8 As String = ""

        SQL다른8 = "SELECT   " & _
                   "	    l.s_대리점명  " & _
                   "	 FROM   " & _
                   "		(SELECT DISTINCT LEFT(상호,5) as s_대리점명    " & _
                   "			FROM  ZENNENO_SANG_CLI where PC명 =  'SANGDAESERVERUPDATE_20241127'   "
        ' Doubling single quotes keeps the value inside the SQL string literal; the same Replace
        ' pattern is used for every value concatenated into SQL in this form.
        SQL다른8 = SQL다른8 & "			and 사업자번호 = '" & Replace(AppGlobals.GlobalState.사업자번호, "'", "''") & "'    "
        SQL다른8 = SQL다른8 & "		 ) AS L "
        SQL다른8 = SQL다른8 & "	  ORDER BY  " & "          	l.s_대리점명 "

        If DataAccess2.ServerRegistry.Server01.GetDatatable(SQL다른8, AD_대리점자료, ZDC_대리점자료) = False Then

            MessageBox.Show("에이전트 자료 읽는 중 문제가 있습니다.")
            Exit Sub
        End If
        Me.DBG_리스트_대리점_BK.DataSource = ZDC_대리점자료

    End Sub
    ''' <summary>
    ''' Needs a non-empty 사업자번호; it copies the same trimmed names into both the source and target
    ''' grids, so both lists start identical and in query order.
    ''' </summary>
    Public Sub 센터대리점읽기_20181128_2(ByVal B_관리자여부 As Boolean)

        Dim li_row, li_count As Integer
        '조건설정
        If AppGlobals.GlobalState.사업자번호 = "" Then

            Exit Sub
        End If

        Call 선택대리점_기본읽어오기_20241127()

        ' With no rows, the visible grids are left untouched.
        If Me.DBG_리스트_대리점_BK.RowCount > 0 Then

        Else
            Exit Sub

        End If

        Me.DBG_리스트_대리점.RowCount = Me.DBG_리스트_대리점_BK.RowCount
        Me.DBG_변경_리스트_대리점.RowCount = Me.DBG_리스트_대리점_BK.RowCount
        ' Example: three backing rows set both grids to three rows, and row i of each receives the
        ' trimmed value of backing row i.
        For li_row = 0 To (Me.DBG_리스트_대리점_BK.RowCount - 1)
            Me.DBG_리스트_대리점.Rows(li_row).Cells(0).Value = Me.DBG_리스트_대리점_BK.Rows(li_row).Cells(0).Value.ToString.Trim '대리점 자료 보내기

            Me.DBG_변경_리스트_대리점.Rows(li_row).Cells(0).Value = Me.DBG_리스트_대리점_BK.Rows(li_row).Cells(0).Value.ToString.Trim '대리점 자료 보내기

        Next

    End Sub

    ''' <summary>
    ''' Matches 거래처명 by prefix with LIKE; only single quotes are doubled, so the name is used as the
    ''' start of a LIKE pattern.
    ''' </summary>
    Public Sub 선택대리점_상점읽어오기_대리점선택(ByVal S_대리점명 As String)
        Dim SQL_상점조회 As String = "  select 거래처명, 거래처코드 "
        SQL_상점조회 = SQL_상점조회 & "from 거래처 where 1=1 and 거래처명  like  '" & Replace(S_대리점명, "'", "''") & "%' "
        SQL_상점조회 = SQL_상점조회 & "order by 거래처명 "
        If DataAccess2.ServerRegistry.Server01.GetDatatable(SQL_상점조회, AD_상점자료, ZDC_상점자료) = False Then
            MessageBox.Show("상점 자료 읽는 중 문제가 있습니다.")
            Exit Sub
        End If


        Me.DBG_리스트_상점_BK.DataSource = ZDC_상점자료
        If Me.DBG_리스트_상점_BK.RowCount > 0 Then

        Else
            Exit Sub
        End If

    End Sub


    Private Sub txt_검색하기_기사_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_검색하기_기사.KeyUp

        If e.KeyCode = Keys.ProcessKey Then

        End If


        ' The filter runs once the trimmed text is longer than one character, or on Enter; e.g.
        ' typing "a" does nothing, "ab" filters, and Enter on an empty box restores the full list.
        If Me.txt_검색하기_기사.Text.Trim.Length > 1 Or e.KeyCode = Keys.Enter Then


            Call 원본기사_복사하기_20250129()


        End If


    End Sub
    ''' <summary>
    ''' Rebuilds the visible driver grid from the backing grid: it sizes the grid to the full count,
    ''' writes each match at the next free index n_cnt, and then truncates. Each copied row gets its
    ''' checkbox set to False, so every refilter drops earlier checks.
    ''' </summary>
    Public Sub 원본기사_복사하기_20250129()

        If Me.DBG_리스트_기사_BK.RowCount > 0 Then

        Else
            Exit Sub

        End If

        Dim n_cnt As Integer

        Dim bol_같은것 As Boolean
        Me.DBG_리스트_기사.RowCount = Me.DBG_리스트_기사_BK.RowCount
        n_cnt = 0
        bol_같은것 = False
        For i = 0 To Me.DBG_리스트_기사_BK.RowCount - 1

            bol_같은것 = False
            If Me.txt_검색하기_기사.Text.Trim = "" Then
                bol_같은것 = True
            Else
                ' Cells with no value are skipped while searching, but with an empty search box
                ' every row is taken.
                If Me.DBG_리스트_기사_BK.Rows(i).Cells(0).Value Is Nothing Then

                Else
                    ' IndexOf is a case-sensitive substring test; e.g. with search "AB", backing
                    ' rows "xABy", "ab" and "AB" give two matches, written to rows 0 and 1.
                    If Me.DBG_리스트_기사_BK.Rows(i).Cells(0).Value.ToString.IndexOf(Me.txt_검색하기_기사.Text.Trim) >= 0 Then '문자가 같은 것 

                        bol_같은것 = True
                    End If

                End If


            End If

            If bol_같은것 = True Then

                Me.DBG_리스트_기사.Rows(n_cnt).Cells(1).Value = Me.DBG_리스트_기사_BK.Rows(i).Cells(0).Value.ToString.Trim
                Me.DBG_리스트_기사.Rows(n_cnt).Cells(0).Value = False '자료를 옮겨서 

                n_cnt = n_cnt + 1
            End If

        Next

        ' Cutting RowCount to the match count removes the rows left over from sizing the grid to
        ' the full backing count.
        Me.DBG_리스트_기사.RowCount = n_cnt
        Me.DBG_리스트_기사.ClearSelection()
        ' DoEvents lets the grid repaint before the key handler returns.
        Application.DoEvents()


    End Sub
    Private Sub txt_검색하기_상점_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_검색하기_상점.KeyUp

        If e.KeyCode = Keys.ProcessKey Then

        End If


        If Me.txt_검색하기_상점.Text.Trim.Length > 1 Or e.KeyCode = Keys.Enter Then

            Call 원본상점_복사하기_20250129()

        End If


    End Sub

    '상점 전체 복사하기 
    Public Sub 원본상점_복사하기_20250129()

        ' Same rebuild as the driver version, but for the store grids and txt_검색하기_상점; column 1
        ' gets the name and column 0 is reset to unchecked.
        If Me.DBG_리스트_상점_BK.RowCount > 0 Then

        Else
            Exit Sub

        End If

        Dim n_cnt As Integer

        Dim bol_같은것 As Boolean
        Me.DBG_리스트_상점.RowCount = Me.DBG_리스트_상점_BK.RowCount
        n_cnt = 0
        bol_같은것 = False
        For i = 0 To Me.DBG_리스트_상점_BK.RowCount - 1

            bol_같은것 = False
            If Me.txt_검색하기_상점.Text.Trim = "" Then
                bol_같은것 = True
            Else
                If Me.DBG_리스트_상점_BK.Rows(i).Cells(0).Value Is Nothing Then

                Else
                    If Me.DBG_리스트_상점_BK.Rows(i).Cells(0).Value.ToString.IndexOf(Me.txt_검색하기_상점.Text.Trim) >= 0 Then '문자가 같은 것 

                        bol_같은것 = True
                    End If

                End If


            End If

            If bol_같은것 = True Then

                Me.DBG_리스트_상점.Rows(n_cnt).Cells(1).Value = Me.DBG_리스트_상점_BK.Rows(i).Cells(0).Value.ToString.Trim
                Me.DBG_리스트_상점.Rows(n_cnt).Cells(0).Value = False '자료를 옮겨서 

                n_cnt = n_cnt + 1
            End If

        Next

        Me.DBG_리스트_상점.RowCount = n_cnt
        Me.DBG_리스트_상점.ClearSelection()
        Application.DoEvents()


    End Sub


    ''' <summary>
    ''' Selects 거래처명 where the first five characters equal the given name exactly, sorted; e.g.
    ''' "ABCDE" matches "ABCDE-1" and "ABCDE" but not "ABCD".
    ''' </summary>
    Public Sub 선택대리점_상점원본_읽어오기_20250129(ByVal S_대리점명 As String)
        Dim SQL_상점조회 As String = "SELECT     " & "	    L.거래처명  " & "	 FROM     "
        SQL_상점조회 = SQL_상점조회 & "		(SELECT   거래처명, LEFT(거래처명,5) as S_대리점명  from 거래처  WHERE 1=1  and LEFT(거래처명,5)  = '" & Replace(S_대리점명, "'", "''") & "' ) AS L "
        SQL_상점조회 = SQL_상점조회 & "	  ORDER BY  " & "          	L.거래처명 "

        If DataAccess2.ServerRegistry.Server01.GetDatatable(SQL_상점조회, AD_상점자료, ZDC_상점자료) = False Then
            MessageBox.Show("상점 자료 읽는 중 문제가 있습니다.")
            Exit Sub
        End If

        Me.DBG_리스트_상점_BK.DataSource = ZDC_상점자료

    End Sub

    ''' <summary>
    ''' Runs the same query as the store loader, so the driver backing grid receives the same 거래처명
    ''' list, held in its own table and adapter.
    ''' </summary>
    Public Sub 선택대리점_기사원본_읽어오기_20250129(ByVal S_대리점명 As String)
        Dim SQL_상점조회 As String = "select     " & "	 L.거래처명  " & "	 from "
        SQL_상점조회 = SQL_상점조회 & "    (SELECT   거래처명, LEFT(거래처명,5) as S_대리점명  from 거래처  WHERE 1=1  and LEFT(거래처명,5)  = '" & Replace(S_대리점명, "'", "''") & "') as L "
        SQL_상점조회 = SQL_상점조회 & "	 order by L.거래처명 "

        If DataAccess2.ServerRegistry.Server01.GetDatatable(SQL_상점조회, AD_기사자료, ZDC_기사자료) = False Then
            MessageBox.Show("기사/사원선택 자료 읽는 중 문제가 있습니다.")
            Exit Sub
        End If

        Me.DBG_리스트_기사_BK.DataSource = ZDC_기사자료


    End Sub


    Private Sub txt_검색하기_기사_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_검색하기_기사.TextChanged

    End Sub
    Private Sub DBG_리스트_대리점_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_리스트_대리점.CellContentClick

    End Sub

    Private Sub DBG_리스트_기사_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_리스트_기사.CellContentClick
        ' Only the checkbox column toggles; clicks on the name column are ignored.
        If e.ColumnIndex = 0 Then

        Else
            Exit Sub
        End If


        Dim dgv As DataGridView
        Dim dgcc As DataGridViewCheckBoxCell

        dgv = sender
        dgcc = dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' Flipping the value here makes a single click change the check immediately.
        If dgcc.Value = True Then
            dgcc.Value = False
        Else
            dgcc.Value = True
        End If
    End Sub
    Private Sub DBG_리스트_상점_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_리스트_상점.CellContentClick
        If e.ColumnIndex = 0 Then

        Else
            Exit Sub
        End If


        Dim dgv As DataGridView
        Dim dgcc As DataGridViewCheckBoxCell

        dgv = sender
        dgcc = dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
        If dgcc.Value = True Then
            dgcc.Value = False
        Else
            dgcc.Value = True
        End If

    End Sub

    ''' <summary>
    ''' Acts only on rows currently visible after filtering; rows hidden by the search are not in
    ''' DBG_리스트_기사.
    ''' </summary>
    Private Sub Btn_전체선택_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles W_전체선택.Click
        If Me.DBG_리스트_기사.RowCount > 0 Then

        Else
            Exit Sub
        End If

        If BOL_전체선택 = False Then
            BOL_전체선택 = True
        Else
            BOL_전체선택 = False
        End If

        For i = 0 To Me.DBG_리스트_기사.RowCount - 1
            Me.DBG_리스트_기사.Rows(i).Cells(0).Value = BOL_전체선택
        Next
    End Sub

    Private Sub Btn_상점전체선택_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_상점전체선택.Click
        If Me.DBG_리스트_상점.RowCount > 0 Then

        Else
            Exit Sub
        End If

        If BOL_전체선택_상점 = False Then
            BOL_전체선택_상점 = True
        Else
            BOL_전체선택_상점 = False
        End If

        For i = 0 To Me.DBG_리스트_상점.RowCount - 1
            Me.DBG_리스트_상점.Rows(i).Cells(0).Value = BOL_전체선택_상점
        Next
    End Sub

    ''' <summary>
    ''' Header clicks give negative indices and are ignored. Setting CurrentCell makes CurrentRow
    ''' the clicked row before its value is read. Each source click clears ls_대리점후 and the target
    ''' selection, so a target must be picked again.
    ''' </summary>
    Private Sub DBG_리스트_대리점_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DBG_리스트_대리점.CellMouseUp
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        Me.DBG_리스트_대리점.CurrentCell = Me.DBG_리스트_대리점.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ls_대리점전 = ""

        ls_대리점전 = Me.DBG_리스트_대리점.CurrentRow.Cells(0).Value.ToString() '선택된 대리점

        ls_대리점후 = ""
        Me.DBG_변경_리스트_대리점.ClearSelection()
        ' Clicking the already loaded source skips the reload, so existing checks survive.
        If ls_대리점 = ls_대리점전 Then


        Else
            ls_대리점 = ls_대리점전
            ' The search boxes are cleared before copying, so the rebuilt grids show every loaded
            ' row, all unchecked.
            Me.txt_검색하기_기사.Text = ""
            Me.txt_검색하기_상점.Text = ""
            Call 선택대리점_상점원본_읽어오기_20250129(ls_대리점전)
            Call 선택대리점_기사원본_읽어오기_20250129(ls_대리점전)
            Call 원본기사_복사하기_20250129()
            Call 원본상점_복사하기_20250129()

        End If

    End Sub

    Private Sub Btn_이동예약하기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_이동예약하기.Click
        Dim n_cnt As Integer
        Dim n_cnt2 As Integer
        Dim n_row As Integer
        Dim s_name As String

        ' Aborts if any 거래처 already has a name equal to the selected source, or if any record has
        ' it as 상위거래처; Val turns a non-numeric or empty result into 0.
        Dim SQL_검색 As String = "select count(거래처코드) from dbo.거래처 where 거래처명 =  '" & Replace(ls_대리점전, "'", "''") & "' "
        Dim n_거래처카운트 As Double
        n_거래처카운트 = Val(DataAccess2.ServerRegistry.Server01.GetOneValue(SQL_검색))

        If n_거래처카운트 > 0 Then
            MsgBox("이미 존재하는 대리점명입니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim SQL_검색2 As String = "select count(거래처코드) from dbo.거래처 where 1=1 and 상위거래처 = '" & Replace(ls_대리점전, "'", "''") & "' "
        Dim n_상위거래처 As Double
        n_상위거래처 = Val(DataAccess2.ServerRegistry.Server01.GetOneValue(SQL_검색2))

        If n_상위거래처 > 0 Then
            MsgBox("이미 상위거래처에 존재하는 대리점명입니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The empty checks run only after both count queries have passed.
        If ls_대리점전 = "" Then
            MsgBox("대리점을 선택해주세요", MsgBoxStyle.Critical)
            Exit Sub

        End If

        If ls_대리점후 = "" Then
            MsgBox("변경할 대리점을 선택해주세요", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Nothing is written unless the user confirms with Yes.
        If MsgBox("변경 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


        Else
            Exit Sub
        End If

        n_cnt = 0

        ' Each checked driver row runs the stored procedure with the row name, the source and the
        ' target. A -1 result shows an error but the loop continues, so earlier and later rows
        ' stay updated.
        For n_row = 0 To Me.DBG_리스트_기사.RowCount - 1

            '기사명 체크된 상태에서
            If Me.DBG_리스트_기사.Rows(n_row).Cells(0).Value = True Then
                ' n_cnt counts checked rows, not successful updates.
                n_cnt = n_cnt + 1
                '동일 기사건 대리점건 변경
                s_name = Me.DBG_리스트_기사.Rows(n_row).Cells(1).Value.ToString.Trim
                Dim SQL_수정기사 As String = ""
                SQL_수정기사 = "exec spUpdate_시스템관리_발주원장업데이트_20250109 "
                SQL_수정기사 = SQL_수정기사 & "'" & Replace(s_name, "'", "''") & "', "
                SQL_수정기사 = SQL_수정기사 & "'" & Replace(ls_대리점전, "'", "''") & "','" & Replace(ls_대리점후, "'", "''") & "'"
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQL_수정기사) <> (-1) Then
                Else
                    MsgBox("기사(사원) 자료를 변경하는 중 문제가 있습니다.", MsgBoxStyle.Critical)
                End If


            End If

        Next

        ' The store loop mirrors the driver loop with the store procedure, counting checked rows
        ' in n_cnt2.
        n_cnt2 = 0
        '상점명 변경
        For n_row = 0 To Me.DBG_리스트_상점.RowCount - 1

            '동일 상점건  체크된 상태에서
            If Me.DBG_리스트_상점.Rows(n_row).Cells(0).Value = True Then
                n_cnt2 = n_cnt2 + 1
                '동일 상점건 변경
                s_name = Me.DBG_리스트_상점.Rows(n_row).Cells(1).Value.ToString.Trim
                Dim SQL_수정상점 As String = ""
                SQL_수정상점 = "exec spUpdate_시스템관리_상점명변경_20250109 "
                SQL_수정상점 = SQL_수정상점 & "'" & Replace(s_name, "'", "''") & "', "
                SQL_수정상점 = SQL_수정상점 & "'" & Replace(ls_대리점전, "'", "''") & "','" & Replace(ls_대리점후, "'", "''") & "'"
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQL_수정상점) <> (-1) Then
                Else
                    MsgBox("상점 자료를 변경하는 중 문제가 있습니다.", MsgBoxStyle.Critical)
                End If

            End If
        Next

        ' The success message appears whenever any row was checked, even if some executions
        ' reported errors.
        If n_cnt > 0 Or n_cnt2 > 0 Then
            MsgBox("선택된 상점(대리점, 기사)의 명을 변경하였습니다.", MsgBoxStyle.Critical)
        Else
            MsgBox("선택된 기사가 없습니다.", MsgBoxStyle.Critical)
        End If

    End Sub

    Private Sub DBG_변경_리스트_대리점_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_변경_리스트_대리점.CellContentClick

    End Sub

    ''' <summary>
    ''' Unlike the source handler, this does not set CurrentCell; it reads cell 0 of the current row
    ''' into ls_대리점후, the value Btn_이동예약하기 requires.
    ''' </summary>
    Private Sub DBG_변경_리스트_대리점_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DBG_변경_리스트_대리점.CellMouseUp
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then

        Else
            ls_대리점후 = Me.DBG_변경_리스트_대리점.CurrentRow.Cells(0).Value.ToString() '변경할 대리점
        End If
    End Sub

    Private Sub Btn_종료하기2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_종료하기.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clearing the box and rebuilding shows every loaded driver, with all checks reset.
    ''' </summary>
    Private Sub 전체보기_기사_버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_전체보기_기사.Click
        Me.txt_검색하기_기사.Text = ""

        원본기사_복사하기_20250129()
    End Sub
    ''' <summary>
    ''' Same for stores; any checks made before are lost.
    ''' </summary>
    Private Sub 전체보기_상점_버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_전체보기_상점.Click
        Me.txt_검색하기_상점.Text = ""

        원본상점_복사하기_20250129()
    End Sub
    Private Sub txt_검색하기_대리점_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_검색하기_대리점.KeyUp

        If e.KeyCode = Keys.ProcessKey Then

        End If


        ' Same trigger rule as the other search boxes: more than one character after trimming, or
        ' Enter.
        If Me.txt_검색하기_대리점.Text.Trim.Length > 1 Or e.KeyCode = Keys.Enter Then


            Call 원본대리점_복사하기_20250129()


        End If


    End Sub
    ''' <summary>
    ''' Filters the source agency grid from the shared backing grid, writing names into column 0,
    ''' since this grid has no checkbox column. It does not change ls_대리점 or ls_대리점전.
    ''' </summary>
    Public Sub 원본대리점_복사하기_20250129()

        If Me.DBG_리스트_대리점_BK.RowCount > 0 Then

        Else
            Exit Sub

        End If

        Dim n_cnt As Integer

        Dim bol_같은것 As Boolean
        Me.DBG_리스트_대리점.RowCount = Me.DBG_리스트_대리점_BK.RowCount
        n_cnt = 0
        bol_같은것 = False
        For i = 0 To Me.DBG_리스트_대리점_BK.RowCount - 1

            bol_같은것 = False
            If Me.txt_검색하기_대리점.Text.Trim = "" Then
                bol_같은것 = True
            Else
                If Me.DBG_리스트_대리점_BK.Rows(i).Cells(0).Value Is Nothing Then

                Else
                    If Me.DBG_리스트_대리점_BK.Rows(i).Cells(0).Value.ToString.IndexOf(Me.txt_검색하기_대리점.Text.Trim) >= 0 Then '문자가 같은 것 

                        bol_같은것 = True
                    End If

                End If


            End If

            If bol_같은것 = True Then


                ' Matches are packed from row 0, so a row's index after filtering differs from its
                ' index in the backing grid.
                Me.DBG_리스트_대리점.Rows(n_cnt).Cells(0).Value = Me.DBG_리스트_대리점_BK.Rows(i).Cells(0).Value.ToString.Trim


                n_cnt = n_cnt + 1
            End If

        Next

        Me.DBG_리스트_대리점.RowCount = n_cnt
        Me.DBG_리스트_대리점.ClearSelection()
        Application.DoEvents()


    End Sub
    Private Sub btn_전체보기_대리점_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_전체보기_대리점.Click

        Me.txt_검색하기_대리점.Text = ""
        원본대리점_복사하기_20250129()
    End Sub

    Private Sub txt_검색하기_대리점2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_검색하기_대리점2.KeyUp

        If e.KeyCode = Keys.ProcessKey Then

        End If


        If Me.txt_검색하기_대리점2.Text.Trim.Length > 1 Or e.KeyCode = Keys.Enter Then


            Call 원본대리점_복사하기2_20250129()


        End If


    End Sub


    ''' <summary>
    ''' Filters the target grid from the same backing grid using txt_검색하기_대리점2, so the source and
    ''' target lists are filtered independently.
    ''' </summary>
    Public Sub 원본대리점_복사하기2_20250129()

        If Me.DBG_리스트_대리점_BK.RowCount > 0 Then

        Else
            Exit Sub

        End If

        Dim n_cnt As Integer

        Dim bol_같은것 As Boolean
        Me.DBG_변경_리스트_대리점.RowCount = Me.DBG_리스트_대리점_BK.RowCount
        n_cnt = 0
        bol_같은것 = False
        For i = 0 To Me.DBG_리스트_대리점_BK.RowCount - 1

            bol_같은것 = False
            If Me.txt_검색하기_대리점2.Text.Trim = "" Then
                bol_같은것 = True
            Else
                If Me.DBG_리스트_대리점_BK.Rows(i).Cells(0).Value Is Nothing Then

                Else
                    If Me.DBG_리스트_대리점_BK.Rows(i).Cells(0).Value.ToString.IndexOf(Me.txt_검색하기_대리점2.Text.Trim) >= 0 Then '문자가 같은 것 

                        bol_같은것 = True
                    End If

                End If


            End If

            If bol_같은것 = True Then


                Me.DBG_변경_리스트_대리점.Rows(n_cnt).Cells(0).Value = Me.DBG_리스트_대리점_BK.Rows(i).Cells(0).Value.ToString.Trim


                n_cnt = n_cnt + 1
            End If

        Next

        ' Truncating clears the target selection but leaves ls_대리점후 as it was, so a target chosen
        ' before filtering still applies.
        Me.DBG_변경_리스트_대리점.RowCount = n_cnt
        Me.DBG_변경_리스트_대리점.ClearSelection()
        Application.DoEvents()


    End Sub
    ''' <summary>
    ''' Shows every agency again in the target grid.
    ''' </summary>
    Private Sub btn_전체보기_대리점2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_전체보기_대리점2.Click

        Me.txt_검색하기_대리점2.Text = ""
        원본대리점_복사하기2_20250129()
    End Sub
End Class
End Namespace
