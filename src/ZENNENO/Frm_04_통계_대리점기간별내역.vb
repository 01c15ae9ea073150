' Lets a user pick a date range and an agency name, runs one query over the archived and current
' transaction tables, and shows the rows in a hidden backing grid through a shared binding source.
' A second, visible grid then gets a cell-by-cell copy of that grid plus a yellow totals row.
' Loading goes to Server13 after polling a ready value up to 16 times, and falls back to Server01
' when the backing grid ends up empty. The query text in 상점기간별통계_순서 is written by 충전내역읽어오기 and
' reused by the background worker and the fallback. Card-number searches only change the binding
' source's Filter, so they reach the backing grid and its export, not the totals grid.
Imports System.Data.SqlClient
Imports System.IO
Namespace ZENNENO
Public Class Frm_04_통계_대리점기간별내역

    Private 상점아이디 As String = "" '상점 아이디
    Private 상점명 As String = ""
    Private datatable_상점적요선택원본 As DataTable
    Private dataAdapter_상점적요선택원본 As SqlDataAdapter
    Private datatable_대리점내역 As DataTable
    Private dataAdapter_대리점내역 As SqlDataAdapter
    Private datatable_상점입출내역 As DataTable
    Private dataAdapter_상점입출내역 As SqlDataAdapter
    Private datatable_대리점명 As DataTable
    Private dataAdapter_대리점명 As SqlDataAdapter
    ''' <summary>
    ''' Agency name last taken from the combo box; the SelectedIndexChanged handler compares against
    ''' it to skip repeated selections.
    ''' </summary>
    Private 상점기본대리점명_bk As String = ""
    ''' <summary>
    ''' Agency name placed in the query's WHERE clause. It starts as GlobalState.DatabaseName on
    ''' load and is replaced by the combo selection.
    ''' </summary>
    Private 상점_기본대리점명 As String = ""
    ''' <summary>
    ''' Shared by both load paths and the search. Each reload sets its Filter back to "" so an old
    ''' card-number filter does not carry over to new data.
    ''' </summary>
    Private bindingSource_대리점내역 As BindingSource = New BindingSource
    Private 상점기간별통계_순서 As String = ""
    Private 상점기간별_전표번호 As String = ""
    Private datatable_상점기간별통계 As DataTable
    Private dataAdapter_상점기간별통계 As SqlDataAdapter
    ''' <summary>
    ''' Index (0–15) of the poll that saw the ready value. It is set to -1 when the backing grid is
    ''' empty after a load, -2 when the Server01 fallback fails, and 0 when it succeeds. If no poll
    ''' succeeds it keeps its earlier value.
    ''' </summary>
    Private 데이터_불러온시간_check As Integer = 0
    ''' <summary>
    ''' Last search text that was applied. KeyUp compares against it so the same text is not
    ''' filtered twice.
    ''' </summary>
    Private 상점적요선택_txt_trim As String = ""
    ''' <summary>
    ''' Every KeyDown resets this to False. While it is False, ordinary keys in KeyUp do not filter.
    ''' </summary>
    Private 검색어_더이상입력없음 As Boolean = False
    Private 상점_검색_gbn As String = ""
    Private btn_상점적요선택_click_check As Boolean = False
    ''' <summary>
    ''' Text from column 1 of every checked row in the last confirmed selection, joined with no
    ''' separator.
    ''' </summary>
    Private 적요선택_적요명 As String = ""
    Private 대리점선택_문자열 As String = ""
    Private GW_DT As DataTable
    Private GW_DA As SqlDataAdapter
    Private GW_DT_bk As DataTable
    Private GW_DA_bk As SqlDataAdapter

    Private Sub Frm_04_통계_대리점기간별내역_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '날짜 입력 및 출력
        Dim 오늘날짜 As String = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
        ' Both date boxes start on the first 10 characters of the current timestamp, so a query
        ' can run at once over a single day.
        msk충전시작.Text = 오늘날짜
        msk충전종료.Text = 오늘날짜

        상점_기본대리점명 = AppGlobals.GlobalState.DatabaseName
        ' When FailedCount is 1, the combo is filled from the agency grid on another form and its
        ' panel is shown so the agency can be changed. Otherwise the panel stays hidden and the
        ' GlobalState name is used.
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then
            '대리점명을 combobox에 출력
            App.Configuration.RecordLoader.FillComboFromGrid(Me.cmb_상점_기본대리점명, My.Forms.frm_0_0대리점관리자용.DBG_대리점명)
            Me.cmb_상점_기본대리점명.Text = 상점_기본대리점명
            P_지사관리자_대리점선택.Visible = True
        Else
            P_지사관리자_대리점선택.Visible = False
        End If
    End Sub
    'thread 처리된 상태전용
    Public Sub DBconnection_상점()
        ' Registers Server13 again on every call. The port is reset to 1433 first, so the
        ' marker-file check below decides it anew each time.
        AppGlobals.GlobalState.DB_port = 1433
        AppGlobals.GlobalState.DB_IP = ""
        Dim DB_IP_1 As Object = "127.0"
        Dim DB_IP_2 As Object = ".0"
        Dim DB_IP_3 As Object = ".1"
        ' Host and database name are each built by joining string pieces and stored in GlobalState
        ' before they are handed to Server13.
        AppGlobals.GlobalState.DB_IP = DB_IP_1 & DB_IP_2 & DB_IP_3
        Dim DB_Name_1 As Object = "dealer"
        Dim DB_Name_2 As Object = "_"
        Dim DB_Name_3 As Object = "charge"
        Dim DB_Name_4 As Object = "db"
        AppGlobals.GlobalState.DB_Name = DB_Name_1 & DB_Name_2 & DB_Name_3 & DB_Name_4

        ' The port becomes 5606 only when this file exists on the local disk.
        If System.IO.File.Exists("d:\vb_사용\aaa.txt") Then AppGlobals.GlobalState.DB_port = 5606
        ' DB_id and DB_Pass are read from GlobalState as they stand; this method never sets them.
        DataAccess2.ServerRegistry.Server13.SetServer(AppGlobals.GlobalState.DB_IP, AppGlobals.GlobalState.DB_Name, AppGlobals.GlobalState.DB_id, AppGlobals.GlobalState.DB_Pass, AppGlobals.GlobalState.DB_port)
        ServerLauncher.ServerSetup.Configure() ' the database of the settings stands for the server named above
    End Sub

    Private Sub Back_GW_DB읽기_상점_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Back_GW_DB읽기_상점.RunWorkerCompleted
        ' Runs after DoWork finishes and binds the table DoWork filled. A -1 result marks an empty
        ' grid, the same marker 충전내역읽어오기 uses to decide on the Server01 fallback.
        bindingSource_대리점내역.DataSource = datatable_상점기간별통계
        bindingSource_대리점내역.Filter = ""
        dbg_대리점내역_bk.DataSource = bindingSource_대리점내역

        If dbg_대리점내역_bk.RowCount > 0 Then
        Else
            데이터_불러온시간_check = -1
        End If

        Application.DoEvents()
    End Sub
    Private Sub 입출입내역_조회쓰레드처리(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Back_GW_DB읽기_상점.DoWork
        ' Repeats the polling of 충전내역읽어오기: at most 16 reads, with a one-second sleep after each
        ' miss. For example, a ready value on the fourth read stores 3 and stops the loop.
        DBconnection_상점()
        Dim 데이터_불러온시간_check_temp As String = ""
        For 증가변수 As Integer = 0 To 15
            AppGlobals.GlobalState.상점_초기대기변수 = "충전내역자료"
            데이터_불러온시간_check_temp = DataAccess2.ServerRegistry.Server13.GetOneValue(AppGlobals.GlobalState.상점_초기대기변수)
            If 데이터_불러온시간_check_temp = "충전내역자료받았습니다~~" Then
                데이터_불러온시간_check = 증가변수
                Exit For
            Else
                System.Threading.Thread.Sleep(1000)
                Application.DoEvents()
            End If
        Next
        ' The table is read even when no poll saw the ready value. A failed read only ends the
        ' worker early, and the completion handler still binds whatever the table holds.
        If DataAccess2.ServerRegistry.Server13.GetDatatable(상점기간별통계_순서, dataAdapter_상점기간별통계, datatable_상점기간별통계) = False Then
            Exit Sub
        End If
    End Sub
    Public Sub 상점충전_검색내역_옮기기() '상점관리자가 검색창에서 입력하면 이벤트 발생해서 검색 필터링
        Dim 날짜선택txt As String, 필터링구문_상점검색txt As String
        ' The search-time panel appears only when the main wait message is not already up, so two
        ' panels never stack.
        If p_대기메세지.Visible = True Then
        Else
            P_상점검색_시간.Visible = True
        End If
        Application.DoEvents()
        ' Layout is suspended while the filter changes. Every exit below must call ResumeLayout.
        dbg_대리점내역_bk.VirtualMode = True
        dbg_대리점내역_bk.SuspendLayout() '화면 안보이게 작업 시작
        필터링구문_상점검색txt = ""
        날짜선택txt = ""
        If Me.txt_상점_상점검색.Text.Trim = "" Then
            필터링구문_상점검색txt = ""
        ElseIf Me.txt_상점_상점검색.Text.Trim <> "" Then
            필터링구문_상점검색txt = "카드번호 like '%" & System.Text.RegularExpressions.Regex.Replace(Me.txt_상점_상점검색.Text.Trim, "[\[\]*%]", "[$0]").Replace("'", "''") & "%'"
            날짜선택txt = ""
        Else
            '내부에서 검색어 값을 변경 설정한 경우
        End If

        ' With no table or no rows there is nothing to filter, so layout is resumed and the panel
        ' hidden before leaving.
        If datatable_상점기간별통계 Is Nothing OrElse datatable_상점기간별통계.Rows.Count = 0 Then '해당 상점아이디에 대한 충전내역이 없는 경우
            dbg_대리점내역_bk.ResumeLayout()
            P_상점검색_시간.Visible = False
            Exit Sub
        End If

        ' Columns are picked by position, so indexes 2 and 4 follow the select-list order in
        ' 충전내역읽어오기 (거래날짜 and 카드번호).
        dbg_대리점내역_bk.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dbg_대리점내역_bk.Columns(2).DefaultCellStyle.Format = "yyyy-MM-dd HH:mm"
        dbg_대리점내역_bk.Columns(4).DefaultCellStyle.Format = "#,##0"
        dbg_대리점내역_bk.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Filtering happens in memory on the binding source, with no new query. The totals grid
        ' dbg_대리점내역 is not rebuilt here.
        bindingSource_대리점내역.Filter = 필터링구문_상점검색txt
        dbg_대리점내역_bk.DataSource = bindingSource_대리점내역

        dbg_대리점내역_bk.ResumeLayout() '화면 안보이기 끝
        dbg_대리점내역_bk.ClearSelection()
        P_상점검색_시간.Visible = False
    End Sub

    Private Sub btn_상점_상점소속지사명_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub txt_상점_상점검색_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_상점_상점검색.KeyDown
        상점_검색_gbn = sender.Text
        검색어_더이상입력없음 = False '쓰레드 성격으로 처리위해 반드시 필요
        ' Stop then Start restarts the timer, so its interval counts from the most recent key
        ' press.
        tim_키입력1초.Stop()
        tim_키입력1초.Start()
    End Sub

    Private Sub txt_상점_상점검색_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_상점_상점검색.KeyUp
        ' ProcessKey is raised while the IME is still composing a character, so the partial
        ' character is ignored.
        If e.KeyCode = Keys.ProcessKey Then
            Exit Sub
        ElseIf e.KeyCode = Keys.Enter Then
            상점적요선택_txt_trim = Me.txt_상점_상점검색.Text.Trim
            상점충전_검색내역_옮기기()
        Else
            ' Typed keys filter only when the text is at least two characters, 검색어_더이상입력없음 is
            ' True, and the text differs from the last applied search. Enter skips all of these
            ' checks.
            If (Me.txt_상점_상점검색.Text.Length > 1) Then
                If (검색어_더이상입력없음) Or ((e.KeyCode = Keys.Enter)) Then
                    If 상점적요선택_txt_trim <> Me.txt_상점_상점검색.Text.Trim Then
                        상점적요선택_txt_trim = Me.txt_상점_상점검색.Text.Trim
                        상점충전_검색내역_옮기기()
                    End If
                Else '아직 쭉~입력할 detail한 입력값이 남았을때는 처리안한다.
                End If
            End If
        End If
    End Sub

    Private Sub btn_상점적요선택_Click(sender As Object, e As EventArgs) Handles Btn_상점적요_선택.Click
        ' Toggles the selection panel. Picks only take effect through the confirm button.
        If P_상점_적요선택.Visible = True Then
            P_상점_적요선택.Visible = False
        Else
            P_상점_적요선택.Visible = True
        End If
    End Sub


    Private Sub btn_상점적요선택_확인_Click(sender As Object, e As EventArgs) Handles btn_상점_적요선택_확인.Click
        P_상점_적요선택.Visible = False
        ' The flag is cleared on every confirm and set again only when the joined selection
        ' differs from the previous one.
        btn_상점적요선택_click_check = False
        Dim 적요선택_상점재검색_txt As String = ""
        For 증가변수 As Integer = 0 To Me.DBG_상점_적요선택.RowCount - 1
            ' Only rows whose checkbox cell is True add their column 1 text. Re-confirming the
            ' same set does not search again.
            If Me.DBG_상점_적요선택.Rows(증가변수).Cells(0).Value = True Then
                적요선택_상점재검색_txt = 적요선택_상점재검색_txt & Me.DBG_상점_적요선택.Rows(증가변수).Cells(1).Value.ToString.Trim
            End If
        Next

        If 적요선택_적요명 <> 적요선택_상점재검색_txt Then
            적요선택_적요명 = 적요선택_상점재검색_txt
            btn_상점적요선택_click_check = True
            상점충전_검색내역_옮기기()
        End If
    End Sub
    ''' <summary>
    ''' Checks the dates, builds the query, loads it through Server13 (or Server01 as a fallback)
    ''' into the backing grid, then copies that grid into dbg_대리점내역 with a totals row.
    ''' </summary>
    Public Sub 충전내역읽어오기()
        ' Every failing statement below is skipped; unparsable date text ends the read with a
        ' message, and a missing column name only skips that line.
        On Error Resume Next
        On Error Resume Next
        Dim 날짜주기 As Integer
        Dim transfer_S As String, transfer_L As String
        Dim 시작날짜 As Date, 끝날짜 As Date
        If Not Date.TryParse(msk충전시작.Text, 시작날짜) OrElse Not Date.TryParse(msk충전종료.Text, 끝날짜) Then
            MsgBox("조회 날짜를 확인하세요.", vbCritical)
            Exit Sub
        End If

        날짜주기 = DateDiff(DateInterval.Day, 시작날짜, 끝날짜)
        ' A range over 366 days shows a message but still runs. The end date is moved to the start
        ' plus one day, so a 400-day request returns only two days.
        If 날짜주기 > 366 Then
            MsgBox("조회 기간은 1년 초과 할수 없습니다.", vbCritical)
            끝날짜 = DateAdd("d", 1, 시작날짜)
        Else
        End If

        Dim get_Row_cnt As Integer
        Dim 상점_초기대기변수 As String
        transfer_S = 시작날짜
        transfer_L = 시작날짜
        ' The range is compared as text with the first 8 characters of rDate, so BuildSuffixedPair
        ' must produce strings in that same form.
        App.Configuration.RecordLoader.BuildSuffixedPair(시작날짜, 끝날짜, transfer_S, transfer_L)

        Dim get_temp As String, transfer_total As String
        Dim 증가변수 As Integer, 소계col_sum As Decimal, col_num As Integer, row_sum As Decimal, row_num As Integer
        ' The query is built and loaded only when RetryCount is 1. Otherwise only the fallback
        ' check below runs, with whatever query text is already stored.
        If AppSettings.Defaults.RetryCount = 1 Then
            p_대기메세지.Visible = True '대기 메세지 보이기
            P_상점검색_시간.Visible = False
            dbg_대리점내역_bk.VirtualMode = True

            Application.DoEvents()

            transfer_total = ""
            transfer_total = transfer_total & "select 전표번호, format(거래날짜,'yyyy-MM-dd HH:mm') as 거래일자, "
            transfer_total = transfer_total & "거래날짜, 단말기번호,카드번호, 충전금액, 할인금액, 포인트, 합계금액, "
            transfer_total = transfer_total & "거래구분, 가맹점명, 대리점명, "
            transfer_total = transfer_total & "기기번호, appsum, 취소금액, 취소포인트, 우회포인트, 잔액, 카드구분, 입력방식, "
            transfer_total = transfer_total & "승인번호, 비고사항, 충전구분, 상점아이디, 접수일 "
            transfer_total = transfer_total & "from ( "
            transfer_total = transfer_total & "select t0.jun_Num as 전표번호, t0.rDate as 거래날짜,  "
            transfer_total = transfer_total & "t0.terminal as 단말기번호, t0.cardnum as 카드번호, t0.chungjun as 충전금액,t0.discount as 할인금액, t0.point as 포인트,"
            transfer_total = transfer_total & "t0.total1 as 합계금액,t0.cardcnl as 취소금액, t0.danpoint as 취소포인트,"
            transfer_total = transfer_total & "t0.pointSum 우회포인트,t0.money as 잔액, "
            transfer_total = transfer_total & "t0.istallment as 거래구분, t0.sangho as 가맹점명, t0.daename as 대리점명, t0.jagi as 기기번호, t0.appsum, t0.cardGubun as 카드구분,"
            transfer_total = transfer_total & "t0.ohyang as 입력방식, t0.sunumbant as 승인번호, t0.BIGO_txt as 비고사항, "
            ' Codes missing from the CASE list give NULL, and those rows are dropped by the "충전구분
            ' is not null" condition further down.
            transfer_total = transfer_total & "CASE t0.충전구분 WHEN 0 THEN '정상거래' WHEN 1 THEN '천원권' WHEN 2 THEN '오만원권' WHEN 3 THEN '현장사용분' WHEN 4 THEN '현장사용반환' WHEN 5 THEN '지역상품권' WHEN 7 THEN '시스템지급' WHEN 8 THEN '환불사용분' WHEN 9 THEN '회원비리기' WHEN 11 THEN '가족사용분' end as 충전구분, "
            transfer_total = transfer_total & "t0.sangID as 상점아이디, "
            transfer_total = transfer_total & "SUBSTRING(t0.rDate,1,8) as 접수일 "
            transfer_total = transfer_total & "from TB_jsanginfo_old as t0"
            ' UNION ALL keeps rows present in both tables. The outer filter and the newest-first
            ' ordering apply to the combined set.
            transfer_total = transfer_total & " union all "
            transfer_total = transfer_total & "select jun_Num as 전표번호, rDate as 거래날짜,"
            transfer_total = transfer_total & "terminal as 단말기번호,cardnum as 카드번호, chungjun as 충전금액,discount as 할인금액, point as 포인트,"
            transfer_total = transfer_total & "total1 as 합계금액,cardcnl as 취소금액, danpoint as 취소포인트, pointSum as 우회포인트, money as 잔액,"
            transfer_total = transfer_total & "istallment as 거래구분, sangho as 가맹점명, daename as 대리점명, jagi as 기기번호, appsum, cardGubun as 카드구분,"
            transfer_total = transfer_total & "ohyang as 입력방식, sunumbant as 승인번호, BIGO_txt as 비고사항,"
            transfer_total = transfer_total & "CASE 충전구분 WHEN 0 THEN '정상거래' WHEN 1 THEN '천원권' WHEN 2 THEN '오만원권' WHEN 3 THEN '현장사용분' WHEN 4 THEN '현장사용반환' WHEN 5 THEN '지역상품권' WHEN 7 THEN '시스템지급' WHEN 8 THEN '환불사용분' WHEN 9 THEN '회원비리기' WHEN 11 THEN '가족사용분' end as 충전구분,"
            transfer_total = transfer_total & "sangID as 상점아이디,"
            transfer_total = transfer_total & "SUBSTRING(rDate,1,8) as 접수일 "
            transfer_total = transfer_total & "from TB_jsanginfo"
            transfer_total = transfer_total & ") as ttt "
            transfer_total = transfer_total & "where 접수일 between '" & transfer_S & "' AND '" & transfer_L & "' "
            ' Single quotes in the agency name are doubled so they stay inside the string literal.
            transfer_total = transfer_total & "and 대리점명 = '" & Replace(상점_기본대리점명, "'", "''") & "' "
            transfer_total = transfer_total & "and 충전구분 is not null "
            transfer_total = transfer_total & "order by 거래날짜 desc"

            상점기간별통계_순서 = transfer_total
            DBconnection_상점() '쓰레드 처리된경우 적용

            get_temp = ""
            For 증가변수 = 0 To 15
                상점_초기대기변수 = "충전내역자료"
                get_temp = DataAccess2.ServerRegistry.Server13.GetOneValue(상점_초기대기변수)
                If get_temp = "충전내역자료받았습니다~~" Then
                    데이터_불러온시간_check = 증가변수
                    Exit For
                Else
                    System.Threading.Thread.Sleep(1000)
                    Application.DoEvents()
                End If
            Next


            ' The result is not checked. Binding happens either way, and an empty grid then leads
            ' to the fallback.
            If DataAccess2.ServerRegistry.Server13.GetDatatable(상점기간별통계_순서, dataAdapter_상점기간별통계, datatable_상점기간별통계) = False Then
            Else

            End If

            bindingSource_대리점내역.DataSource = datatable_상점기간별통계 : bindingSource_대리점내역.Filter = ""
            dbg_대리점내역_bk.DataSource = bindingSource_대리점내역

            If dbg_대리점내역_bk.RowCount > 0 Then
            Else
                데이터_불러온시간_check = -1
            End If

            Application.DoEvents()
            p_대기메세지.Visible = False '대기 메세지 복구

        Else
        End If

        ' With the same query text, Server01 is tried only after an empty Server13 result. Its
        ' outcome sets the marker to -2 or 0 and rebinds the grid.
        If 데이터_불러온시간_check < 0 Then
            If DataAccess2.ServerRegistry.Server01.GetDatatable(상점기간별통계_순서, dataAdapter_상점기간별통계, datatable_상점기간별통계) = False Then
                데이터_불러온시간_check = -2 '읽어온 data 없음
            Else
                데이터_불러온시간_check = 0
            End If
            bindingSource_대리점내역.DataSource = datatable_상점기간별통계 : bindingSource_대리점내역.Filter = ""
            dbg_대리점내역_bk.DataSource = bindingSource_대리점내역
            Application.DoEvents()
        End If
        On Error Resume Next
        dbg_대리점내역_bk.ClearSelection()

        get_Row_cnt = dbg_대리점내역_bk.RowCount
        If get_Row_cnt > 0 Then
            dbg_대리점내역.SuspendLayout()
            ' One extra row holds the totals at index get_Row_cnt. For example, 3 data rows give
            ' RowCount 4, with totals in row 3.
            dbg_대리점내역.RowCount = dbg_대리점내역_bk.RowCount + 1
            dbg_대리점내역.ColumnCount = dbg_대리점내역_bk.ColumnCount
            Application.DoEvents()
            dbg_대리점내역.Rows(get_Row_cnt).Cells(0).Value = "합 계"
            Application.DoEvents()
            For col_num = 0 To dbg_대리점내역_bk.ColumnCount - 1
                소계col_sum = 0

                For row_num = 0 To dbg_대리점내역_bk.RowCount - 1
                    If row_num = 0 Then
                        ' Column names are copied while the first row is handled. The name lookups
                        ' further down depend on these names, which come from the query aliases.
                        dbg_대리점내역.Columns(col_num).Name = dbg_대리점내역_bk.Columns(col_num).Name
                    End If
                    row_sum = 0
                    If col_num = 0 Then
                        ' Column 0 is copied as is and never summed; its total cell
                        ' holds the "합 계" label instead.
                        dbg_대리점내역.Rows(row_num).Cells(0).Value = dbg_대리점내역_bk.Rows(row_num).Cells(0).Value
                    Else
                        '낱개건수 소계
                        If dbg_대리점내역_bk.Rows(row_num).Cells(col_num).Value Is Nothing Then
                        Else
                            ' Val reads only the leading number, so text columns become 0 and
                            ' "1,000" becomes 1; the Double is held in a Decimal, and column
                            ' sums are also held in Decimal.
                            row_sum = Val(dbg_대리점내역_bk.Rows(row_num).Cells(col_num).Value.ToString)
                        End If
                        ' The cell is copied as is, so formatting and the filter do not change the
                        ' stored values. The column total adds up the Val results. For example,
                        ' 1000, 2500 and an empty cell give 3500.
                        dbg_대리점내역.Rows(row_num).Cells(col_num).Value = dbg_대리점내역_bk.Rows(row_num).Cells(col_num).Value
                        소계col_sum = 소계col_sum + row_sum
                    End If
                Next
                If col_num = 0 Then
                    dbg_대리점내역.Rows(get_Row_cnt).Cells(col_num).Style.BackColor = Color.Yellow
                Else
                    dbg_대리점내역.Rows(get_Row_cnt).Cells(col_num).Value = 소계col_sum
                    dbg_대리점내역.Rows(get_Row_cnt).Cells(col_num).Style.BackColor = Color.Yellow
                End If
            Next

            If dbg_대리점내역_bk.RowCount > 0 Then
                ' Number formats are set by position on columns 1 through 15 of the copied layout.
                ' Reordering the select list moves them onto other columns.
                dbg_대리점내역.Columns(1).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(2).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(3).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(4).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(5).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(6).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(7).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(8).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(9).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(10).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(11).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(12).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(13).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(14).DefaultCellStyle.Format = "#,##0"
                dbg_대리점내역.Columns(15).DefaultCellStyle.Format = "#,##0"
            End If

            dbg_대리점내역.Columns("거래일자").HeaderText = "거래일자"
            dbg_대리점내역.Columns("단말기번호").HeaderText = "단말기번호"
            dbg_대리점내역.Columns("기기번호").HeaderText = "기기번호"
            dbg_대리점내역.Columns("취소금액").HeaderText = "취소금액"
            dbg_대리점내역.Columns("취소포인트").HeaderText = "취소포인트"
            dbg_대리점내역.Columns("우회포인트").HeaderText = "우회포인트"
            ' Only the header text changes. The column is still named 잔액 for any lookup.
            dbg_대리점내역.Columns("잔액").HeaderText = "잔여금액"
            dbg_대리점내역.Columns("상점아이디").HeaderText = "대리점아이디"

            dbg_대리점내역.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[True]
            ' The raw timestamp column is hidden. The formatted 거래일자 text stays visible.
            dbg_대리점내역.Columns("거래날짜").Visible = False
            dbg_대리점내역.ResumeLayout()
        End If
    End Sub

    Private Sub txt_상점_상점검색_TextChanged(sender As Object, e As EventArgs) Handles txt_상점_상점검색.TextChanged

    End Sub

    Private Sub DBG_상점_적요선택_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub msk충전시작_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk충전시작.MaskInputRejected

    End Sub

    Private Sub msk충전시작_Click(sender As Object, e As EventArgs) Handles msk충전시작.Click
        ' Clicking opens a date picker that writes into the start box. The query reads the text
        ' back with Date.TryParse.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(msk충전시작, "시작날짜")
    End Sub

    Private Sub msk충전종료_Click(sender As Object, e As EventArgs) Handles msk충전종료.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(msk충전종료, "종료날짜")
    End Sub

    Private Sub cmb_상점_기본대리점명_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_상점_기본대리점명.SelectedIndexChanged

        Dim 바뀐대리점명 As String
        바뀐대리점명 = cmb_상점_기본대리점명.Text
        ' Only a real change updates the query's agency name. No reload happens until the view
        ' button is pressed again.
        If 바뀐대리점명 = 상점기본대리점명_bk Then
            Exit Sub
        End If
        상점기본대리점명_bk = 바뀐대리점명
        상점_기본대리점명 = 바뀐대리점명

    End Sub
    Private Sub btn_대리점통계내역_Click(sender As Object, e As EventArgs) Handles btn_대리점통계내역.Click

        ' Exports the backing grid, not the totals grid, so an active card-number filter carries
        ' into the output. The target folder is 통계 under the application directory.
        App.Configuration.RecordLoader.api2_엑셀파일저장_경로적용(Me.dbg_대리점내역_bk, My.Application.Info.DirectoryPath & "\통계", True)

    End Sub
    Private Sub btn_충전내역보기_Click(sender As Object, e As EventArgs) Handles btn충전내역보기.Click
        ' The load runs on the UI thread, so the wait cursor and panel stay up through up to 16
        ' one-second polls plus the query.
        Cursor.Current = Cursors.WaitCursor
        P_상점검색_시간.Visible = True
        충전내역읽어오기()
        P_상점검색_시간.Visible = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btn_종료_Click(sender As Object, e As EventArgs) Handles btn_종료.Click
        Me.Close()
    End Sub
End Class
End Namespace
