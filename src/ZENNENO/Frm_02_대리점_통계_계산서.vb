' Builds per-dealer sales and settlement statistics for a date range and shows them in
' DealerStatisticsGrid with yellow subtotal rows. 자료확인 checks the two date boxes and builds one
' aggregate SQL query with a UNION ALL subtotal branch. It loads the result into m_Table18 and
' binds it to the intermediate grid DealerStatsGrid5, then copies that grid row by row into the
' display grid, grouping on the dealer-name column. A second layout routine merges rows that
' callers have already placed in DealerStatsGrid5 through DealerStatsGrid10, using row counts the
' caller passes in. Closing only hides the form, so grids, dates and the selected dealer stay for
' the next showing.
Namespace ZENNENO
Public Class Frm_02_대리점_통계_계산서

#Region "변수 설정"

    Private m_Table1 As System.Data.DataTable
    Private m_Adapter1 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table2 As System.Data.DataTable
    Private m_Adapter2 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table3 As System.Data.DataTable
    Private m_Adapter3 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table4 As System.Data.DataTable
    Private m_Adapter4 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table5 As System.Data.DataTable
    Private m_Adapter5 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table6 As System.Data.DataTable
    Private m_Adapter6 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table7 As System.Data.DataTable
    Private m_Adapter7 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table8 As System.Data.DataTable
    Private m_Adapter8 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table9 As System.Data.DataTable
    Private m_Adapter9 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table10 As System.Data.DataTable
    Private m_Adapter10 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table11 As System.Data.DataTable
    Private m_Adapter11 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table12 As System.Data.DataTable
    Private m_Adapter12 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table13 As System.Data.DataTable
    Private m_Adapter13 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table14 As System.Data.DataTable
    Private m_Adapter14 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table15 As System.Data.DataTable
    Private m_Adapter15 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table16 As System.Data.DataTable
    Private m_Adapter16 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table17 As System.Data.DataTable
    Private m_Adapter17 As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Receives the query result through GetDatatable in 자료확인 and becomes DealerStatsGrid5's data
    ''' source; the display grid is filled only from that grid, not from this table directly.
    ''' </summary>
    Private m_Table18 As System.Data.DataTable
    Private m_Adapter18 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table19 As System.Data.DataTable
    Private m_Adapter19 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table20 As System.Data.DataTable
    Private m_Adapter20 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table21 As System.Data.DataTable
    Private m_Adapter21 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table22 As System.Data.DataTable
    Private m_Adapter22 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table23 As System.Data.DataTable
    Private m_Adapter23 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table24 As System.Data.DataTable
    Private m_Adapter24 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table25 As System.Data.DataTable
    Private m_Adapter25 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table26 As System.Data.DataTable
    Private m_Adapter26 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table27 As System.Data.DataTable
    Private m_Adapter27 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table28 As System.Data.DataTable
    Private m_Adapter28 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table29 As System.Data.DataTable
    Private m_Adapter29 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table30 As System.Data.DataTable
    Private m_Adapter30 As System.Data.SqlClient.SqlDataAdapter
    Private m_Table31 As System.Data.DataTable
    Private m_Adapter31 As System.Data.SqlClient.SqlDataAdapter

    Dim m_Flag As Boolean
    Dim m_Text1 As String
    Dim m_Text2 As String

    Dim m_Count1 As Long
    Dim m_Count2 As Long
    Private m_Loaded As Boolean = False
    Private m_FirstRun As Boolean = True

    Private m_Value1 As Long
    Dim m_Text3 As String

    ''' <summary>
    ''' Equals the index of the display grid's 기타(출동) column, which 자료확인 names and then hides.
    ''' </summary>
    Const Const_기타출동열 = 10

    Dim m_KillExcel As Boolean

    Const Const_클릭셀수 = 9

    ''' <summary>
    ''' VB array bounds are inclusive, so Const_클릭셀수 + 1 = 10 gives indices 0 through 10, eleven
    ''' elements.
    ''' </summary>
    Dim 클릭셀(Const_클릭셀수 + 1) As Integer
    Const Const_매출내역소분류 As Integer = 22

    ''' <summary>
    ''' Upper bound Const_매출내역소분류 + 1 = 23 gives 24 elements, indices 0 through 23.
    ''' </summary>
    Dim 매출내역소분류(Const_매출내역소분류 + 1) As Integer

    Const Const_콜당금액셀수 = 26

    Dim m_콜당금액 As Long
    ''' <summary>
    ''' Each of the three arrays has upper bound 26 and therefore 27 elements, indices 0 through 26.
    ''' </summary>
    Dim 콜당금액_항목1(Const_콜당금액셀수) As String
    Dim 콜당금액_항목2(Const_콜당금액셀수) As String
    Dim 콜당금액_항목3(Const_콜당금액셀수) As String

    Private m_Busy As Boolean = False
    Dim m_Total1 As Long
    Dim m_Total2 As Long
    Dim m_Total3 As Long
    Dim m_Total4 As Long
    Dim m_Total5 As Long
    Dim m_Total6 As Long
    Dim m_Total7 As Long
    Dim m_Index As Integer
    Dim m_Total8 As Long
    Private m_Step As Integer = 0
    Private m_StartTime As DateTime

#End Region

    ''' <summary>
    ''' Last dealer name accepted by the combo handler, used to ignore selection events that leave
    ''' the text unchanged.
    ''' </summary>
    Private m_이전대리점명 As String = ""
    ''' <summary>
    ''' Currently chosen base dealer; Load seeds it from GlobalState.DatabaseName and the combo
    ''' handler replaces it.
    ''' </summary>
    Private m_선택대리점명 As String = ""

#Region "로딩 및 종료"
    ''' <summary>
    ''' User-initiated closes are cancelled and the form is hidden instead, so the same instance
    ''' with its loaded grids can be shown again; only application exit or Windows shutdown let the
    ''' close go ahead.
    ''' </summary>
    Private Sub Frm_02_대리점_통계_계산서_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.ApplicationExitCall OrElse e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown Then Return
        Me.Hide()
        e.Cancel = True
    End Sub


    ''' <summary>
    ''' Records a new base dealer when the combo text really changes; re-selecting the same name
    ''' returns before either field is touched.
    ''' </summary>
    Private Sub 조작_기본대리점변경시(sender As Object, e As System.EventArgs) Handles DefaultDealerComboBox.SelectedIndexChanged

        Dim ii_기본대리점명 As String = DefaultDealerComboBox.Text
        ' Compares text, not index, so two items with identical text count as no change.
        If ii_기본대리점명 = m_이전대리점명 Then
            Exit Sub
        End If

        m_이전대리점명 = ii_기본대리점명

        ' Both fields end up equal after a real change; m_이전대리점명 serves only the duplicate check
        ' above.
        m_선택대리점명 = ii_기본대리점명

    End Sub

    ''' <summary>
    ''' Prepares the form: picks the starting dealer, shows the branch-admin panel only for the
    ''' matching user level, and sets both date boxes to today.
    ''' </summary>
    Private Sub Frm_02_대리점_통계_계산서_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' With this in place a failing statement is skipped and the next one runs, so a failure
        ' while filling the combo still lets the panel and date boxes be set.
        On Error Resume Next

        m_선택대리점명 = AppGlobals.GlobalState.DatabaseName


        ' When FailedCount equals enum_su_level.지사관리자, the dealer combo is copied from the combo
        ' on frm_0_0대리점관리자용 and the panel is shown; any other value hides the panel.
        If App.DataAccess.ReportBuilder.FailedCount = enum_su_level.지사관리자 Then

            App.Configuration.RecordLoader.FillComboFromGrid(DefaultDealerComboBox, My.Forms.frm_0_0대리점관리자용.콤보_대리점명)
            ' Setting Text after filling selects the matching item if one exists, which raises
            ' SelectedIndexChanged and lets 조작_기본대리점변경시 record the name in m_이전대리점명.
            DefaultDealerComboBox.Text = m_선택대리점명

            BranchAdminPanel.Visible = True
        Else

            BranchAdminPanel.Visible = False
        End If


        ' m_Loaded is False only while the two date boxes receive their starting values and
        ' becomes True right after.
        m_Loaded = False

        ' Both boxes start at today in year-month-day form, so an immediate run covers a single
        ' day, because 자료확인 extends the end bound to 23:59:59.
        Dim 일자 As String = Format(Now, "yyyy-MM-dd")
        StartDateBox.Text = 일자
        EndDateBox.Text = 일자
        m_Loaded = True


    End Sub

#End Region


#Region "통계 확인"

    ''' <summary>
    ''' Runs the whole statistics refresh: checks dates, builds and runs the query, binds the result
    ''' to DealerStatsGrid5, lays out 23 display columns, copies rows with group subtotals, and
    ''' formats columns. CheckStatsButton calls it.
    ''' </summary>
    Public Sub 자료확인()

        Dim i As Integer

        ' Double buffering is switched on before thousands of cell writes so the grid repaints
        ' off-screen instead of flickering on each change.
        _그리드_더블버퍼설정(DealerStatisticsGrid)

        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Dim 현재일시 As String = Format(Now, "yy/MM/dd HH:mm")

        ' The panel is shown and DoEvents lets it paint before the query blocks the UI thread;
        ' every exit path hides it again.
        WarningPanel.Visible = True
        Application.DoEvents()


        Dim time1 As DateTime

        Dim time2 As DateTime


        ' The masked text is parsed as a Date. An incomplete or invalid date ends the method after
        ' the cursor and the progress panel are restored.
        If Not Date.TryParse(StartDateBox.Text, time1) OrElse Not Date.TryParse(EndDateBox.Text, time2) Then
            Me.Cursor = Windows.Forms.Cursors.Default
            WarningPanel.Visible = False
            MsgBox("날짜를 확인하세요.")
            Exit Sub
        End If


        Dim Ss시작일자 As String
        Dim Ss종료일자 As String

        ' CStr writes the date in the current culture's short form with no time part, because
        ' TryParse of a date-only text gives midnight; the SQL compares 입력일시 against these
        ' literals.
        Ss시작일자 = CStr(time1)
        ' Appending 23:59:59 makes the end day inclusive: an end box of day X gives the upper
        ' bound "X 23:59:59", so entries made late on X still fall in range.
        Ss종료일자 = CStr(time2) & " 23:59:59"

        ' The query has two branches joined by UNION ALL: dealer rows grouped by 기본대리점명, then rows
        ' labelled '소계' with ID 0. Both produce the same column list in the same order, which
        ' UNION ALL needs.
        Dim strQuery As String = ""

        strQuery = ""
        strQuery += " select "
        ' 대리점상점수 counts history rows of type '가입' whose 대리점아이디 belongs to any dealer sharing the
        ' row's base name; this count has no date filter.
        strQuery += " ( SELECT COUNT(*) FROM view_대리점 AS 대리점 "

        strQuery += "INNER JOIN view_접수내역_기본 AS 이력 ON 이력.대리점아이디 = 대리점.대리점_아이디 "
        strQuery += "WHERE 대리점.기본대리점명 = a.기본대리점명 AND 이력.이동유형 = '가입' "

        strQuery += " ) AS '대리점상점수',"


        ' 총출동건 counts '출동' history rows by 담당대리점아이디 for the same base name, also without the date
        ' range.
        strQuery += " a.* , ( SELECT COUNT(*) FROM view_대리점 AS 대리점 "
        strQuery += "INNER JOIN view_접수내역_기본 AS 이력 ON 이력.담당대리점아이디 = 대리점.대리점_아이디 "
        strQuery += "WHERE 대리점.기본대리점명 = a.기본대리점명 AND 이력.이동유형 = '출동' "
        strQuery += ") AS '총출동건'"
        strQuery += " from(  "
        strQuery += "   SELECT t1.기본대리점명,t1.대리점_아이디,t2.*, "
        ' 대리점소계 sums 금액_지사 minus 원가1 over payment rows in range whose receipt belongs to the
        ' dealer by 대리점아이디; the aggregate yields one row, so LIMIT 1 does not change the value.
        strQuery += "(SELECT SUM(금액_지사-원가1) FROM view_입출금내역_기본 as item"
        strQuery += " inner join view_접수내역_기본2 as t3 on  t3.이동번호 = item.이동번호"
        strQuery += " WHERE t3.대리점아이디 = t1.대리점_아이디 "
        strQuery += "and 입력일시>= '" & Ss시작일자 & "'  and 입력일시<= '" & Ss종료일자 & "' "
        strQuery += "      LIMIT 1) AS '대리점소계'"
        strQuery += " , "
        ' 출동총합 uses the same sum but matches the receipt's 담당대리점아이디, so it covers dispatches
        ' handled by the dealer rather than receipts owned by it.
        strQuery += "(SELECT SUM(금액_지사-원가1) FROM view_입출금내역_기본 as item"
        strQuery += " inner join view_접수내역_기본2 as t3 on  t3.이동번호 = item.이동번호"
        strQuery += " WHERE t3.담당대리점아이디 = t1.대리점_아이디 "
        strQuery += "and 입력일시>= '" & Ss시작일자 & "'  and 입력일시<=  '" & Ss종료일자 & "' "
        strQuery += "      LIMIT 1) AS '출동총합' "
        strQuery += " from  view_대리점  AS t1 "
        ' Subquery t2 aggregates payment rows per base dealer name; the outer query joins it back
        ' on 그룹대리점명, so a dealer with no qualifying rows keeps NULL sums.
        strQuery += " LEFT JOIN("
        strQuery += " "
        strQuery += " SELECT t1.기본대리점명 as '그룹대리점명',t1.대리점_아이디 as '대리점ID', "
        ' Each amount column sums t4.금액 only for rows whose 분류1 (or t5.분류 for 총출동) matches; all
        ' other rows add 0, so one pass over t4 fills every column.
        strQuery += "        sum(CASE t5.분류 WHEN '출동' THEN t4.금액 ELSE 0 END) AS '총출동',								sum(CASE   WHEN t4.분류1 = '출장비' THEN t4.금액 ELSE 0 END) AS '출장비', "
        strQuery += "        sum(CASE   WHEN t4.분류1 IN ('출장비', '조정비') THEN t4.금액 ELSE 0 END) AS '출장비조정비',	sum(CASE   WHEN t4.분류1 = '조정비' THEN t4.금액 ELSE 0 END) AS '조정비', "
        strQuery += " sum(t4.보험금) AS '보험금',        sum(CASE   WHEN t4.분류1 = '수신료' THEN t4.금액 ELSE 0 END) AS '수신료', "
        strQuery += "        sum(CASE   WHEN t4.분류1 = '주유대금' THEN t4.금액 ELSE 0 END) AS '주유대금', "
        strQuery += "        sum(CASE   WHEN t4.분류1 = 'CS환불' THEN t4.금액 ELSE 0 END) AS 'CS환불', "
        strQuery += "        sum(CASE   WHEN t4.분류1 = '기타(출동)' THEN t4.금액 ELSE 0 END) AS '기타(출동)', "

        ' 대리점순수익 = 총출동 minus (출장비+조정비, 보험금, 수신료, 주유대금, CS환불, 기타(출동)). Example: 100,000 dispatch,
        ' 30,000 fees, 5,000 insurance and 2,000 receiving fees give 63,000; 출장비 enters only
        ' through the combined 출장비/조정비 term.
        strQuery += "  sum(CASE t5.분류 WHEN '출동' THEN t4.금액 ELSE 0 END)	-   (sum(CASE   WHEN t4.분류1 IN ( '출장비', '조정비' ) "
        strQuery += "        THEN t4.금액 ELSE 0 END)    + sum(t4.보험금)    + sum(CASE   WHEN t4.분류1 = '수신료' "
        strQuery += "        THEN t4.금액 ELSE 0 END)    + sum(CASE   WHEN t4.분류1 = '주유대금' "
        strQuery += "        THEN t4.금액 ELSE 0 END)    + sum(CASE   WHEN t4.분류1 = 'CS환불' THEN t4.금액 ELSE 0 END) "
        strQuery += "        + sum(CASE   WHEN t4.분류1 = '기타(출동)' THEN t4.금액 ELSE 0 END))    AS '대리점순수익', "

        ' Deposit columns match keywords inside the free-text 비고 with LIKE, so a note holding two
        ' keywords is counted in each matching column.
        strQuery += "        sum(CASE   WHEN t5.분류 = '입금' AND t4.비고 LIKE '%이동통신사입금%' THEN t4.금액 ELSE 0 END) AS '이동통신사입금', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%카트입금%' THEN t4.금액 ELSE 0 END) AS '카드입금', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%현금입금%' THEN t4.금액 ELSE 0 END) AS '현금입금', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%계좌입금%' THEN t4.금액 ELSE 0 END) AS '계좌입금', "
        ' 총입금 adds the 계좌입금, 카드입금, 이동통신사입금 and 현금입금 expressions again rather than referring to
        ' their aliases, which SQL does not allow in the same SELECT list.
        strQuery += "  sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%계좌입금%' THEN t4.금액 ELSE 0 END)  +sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%카트입금%' THEN t4.금액 ELSE 0 END) "
        strQuery += "        +sum(CASE   WHEN t5.분류 = '입금' AND t4.비고 LIKE '%이동통신사입금%' THEN t4.금액 ELSE 0 END) "
        strQuery += "        +sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%현금입금%' THEN t4.금액 ELSE 0 END) AS '총입금', "

        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%보증%' THEN t4.금액 ELSE 0 END) AS '출금보증', "


        ' 출금중개 needs all three: category '출금', a note containing 중개 or 출금, and either 분류1 in the
        ' listed values or a note containing one of the four listed phrases.
        strQuery += " SUM(CASE "
        strQuery += " WHEN t5.분류 = '출금' AND (t4.비고 LIKE '%중개%' or t4.비고 LIKE '%출금%')"
        strQuery += " AND (t4.분류1 IN ('추가할인', '입금이체환불', '입금이체')"
        strQuery += " OR t4.비고 LIKE '%청소비%'"
        strQuery += " OR t4.비고 LIKE '%우수대리점 출동비 추가지원%'"
        strQuery += " OR t4.비고 LIKE '%금액정정%'"
        strQuery += " OR t4.비고 LIKE '%핸드폰출동%')"
        strQuery += " THEN t4.금액 ELSE 0 END) AS '출금중개',"

        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.분류1 = '입금' THEN t4.금액 ELSE 0 END) AS '출금입금', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%송금%' THEN t4.금액 ELSE 0 END) AS '출금송금', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%환급%' THEN t4.금액 ELSE 0 END) AS '출금환급', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%전자결제%' THEN t4.금액 ELSE 0 END) AS '출금전자결제', "
        strQuery += "SUM(CASE  WHEN t5.분류 = '출금' AND t4.비고 LIKE '%지사입금%'"

        strQuery += " and t4.분류1 IN ( '입금')"
        strQuery += "THEN t4.금액 ELSE 0 END) AS '출금지사입금',"

        ' 출금전자결제2 repeats the 출금전자결제 expression, and 출금지사입금2 below repeats 출금입금, so each pair
        ' carries equal values.
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%전자결제%' THEN t4.금액 ELSE 0 END) AS '출금전자결제2', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%증권금융결제원%' THEN t4.금액 ELSE 0 END) AS '출금증권금융결제원', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%지사이월%' THEN t4.금액 ELSE 0 END) AS '출금지사이월', "

        strQuery += " SUM(CASE WHEN t5.분류 = '출금' AND t4.분류1 = '입금' THEN t4.금액 ELSE 0 END) AS '출금지사입금2' "

        strQuery += "  from  view_대리점  AS t1 "
        ' t4 holds payment rows inside the date range whose receipt method is not 6, each tied to
        ' the merchant view row through the receipt's 대리점아이디.
        strQuery += "LEFT JOIN( SELECT t2.기본, t3.대리점_아이디,t2.* "
        strQuery += "          FROM view_입출금내역_기본 as t2  "
        strQuery += "                   INNER JOIN view_접수내역_기본2 AS 정산 ON t2.이동번호 = 정산.이동번호 "
        strQuery += "                    inner join view_가맹점_기본 as t3 on  정산.대리점아이디 = t3.아이디 WHERE 1=1  "
        strQuery += "and 입력일시 >= '" & Ss시작일자 & "' and 입력일시 <=   '" & Ss종료일자 & "' "
        strQuery += "and 정산.접수방법!= 6 ) AS t4 ON t4.대리점_아이디 = t1.대리점_아이디"
        ' The inner join to t5 keeps only rows whose 분류코드 and 대리점_아이디_23 match a statistics
        ' category and whose 소속 is '대리점'; unmatched rows vanish from every sum.
        strQuery += "    inner join view_분류_통계용 as t5 on t5.분류코드 = t4.분류코드 AND t5.ID=t4.대리점_아이디_23 AND ('대리점'=t4.소속)  "


        strQuery += "  where 1=1 "
        strQuery += "  "

        strQuery += " GROUP BY t1.기본대리점명"
        strQuery += "  ) as t2 on t2.그룹대리점명 = t1.기본대리점명"


        strQuery += " where 1=1 "
        strQuery += " group by t1.기본대리점명"


        ' The second branch returns rows labelled '소계' with ID 0 in the first two output columns;
        ' its two correlated sums also filter on receipt method and on one fixed base dealer name.
        strQuery += " UNION ALL "

        strQuery += "  "
        strQuery += "   SELECT  (SELECT COUNT(*) FROM view_대리점 AS 대리점 "
        strQuery += "                        INNER JOIN view_접수내역_기본 AS 이력 ON 이력.대리점아이디 = 대리점.대리점_아이디 "
        strQuery += " WHERE 대리점.기본대리점명 = a.기본대리점명 AND 이력.이동유형 = '가입') AS '대리점상점수', "
        strQuery += " a.*,( SELECT COUNT(*) FROM view_대리점 AS 대리점  INNER JOIN view_접수내역_기본 AS 이력 ON 이력.담당대리점아이디 = 대리점.대리점_아이디 "
        strQuery += " WHERE 대리점.기본대리점명 = a.기본대리점명 AND 이력.이동유형 = '출동') AS '총출동건' "
        strQuery += " from( "
        strQuery += " SELECT '소계' AS '기본대리점명',0 AS '대리점_아이디',t2.*, "
        strQuery += "(SELECT SUM(금액_지사-원가1) FROM view_입출금내역_기본 as item  inner join view_접수내역_기본2 as t3 on  t3.이동번호 = item.이동번호 WHERE "

        strQuery += " t3.담당대리점아이디 = t1.대리점_아이디 and 입력일시>= '" & Ss시작일자 & "'  and 입력일시<= '" & Ss종료일자 & "'  AND 접수방법 != 6 AND t3.기본대리점명 = '더베스트' LIMIT 1) AS '대리점소계' ,(SELECT SUM(금액_지사-원가1) "
        strQuery += "FROM view_입출금내역_기본 as item "
        strQuery += "inner join view_접수내역_기본2 as t3 on  t3.이동번호 = item.이동번호 "
        strQuery += "WHERE t3.담당대리점아이디 = t1.대리점_아이디  and 입력일시>= '" & Ss시작일자 & "'  and 입력일시<=  '" & Ss종료일자 & "'  AND 접수방법 != 6 AND t3.기본대리점명 = '더베스트' LIMIT 1) AS '출동총합' FROM  view_대리점  AS t1 LEFT JOIN( "
        strQuery += "SELECT '소계' AS '그룹대리점명', 0 as '대리점ID', "
        strQuery += "   sum(CASE t5.분류 WHEN '출동' THEN t4.금액 ELSE 0 END) AS '총출동',								sum(CASE   WHEN t4.분류1 = '출장비' THEN t4.금액 ELSE 0 END) AS '출장비', "
        strQuery += "        sum(CASE   WHEN t4.분류1 IN ('출장비', '조정비') THEN t4.금액 ELSE 0 END) AS '출장비조정비', "
        strQuery += "        sum(CASE   WHEN t4.분류1 = '조정비' THEN t4.금액 ELSE 0 END) AS '조정비',  sum(t4.보험금) AS '보험금',   "
        strQuery += "     sum(CASE   WHEN t4.분류1 = '수신료' THEN t4.금액 ELSE 0 END) AS '수신료', "
        strQuery += "        sum(CASE   WHEN t4.분류1 = '주유대금' THEN t4.금액 ELSE 0 END) AS '주유대금', "
        strQuery += "        sum(CASE   WHEN t4.분류1 = 'CS환불' THEN t4.금액 ELSE 0 END) AS 'CS환불', "
        strQuery += "        sum(CASE   WHEN t4.분류1 = '기타(출동)' THEN t4.금액 ELSE 0 END) AS '기타(출동)', "

        strQuery += "   sum(CASE t5.분류 WHEN '출동' THEN t4.금액 ELSE 0 END)	-   (sum(CASE   WHEN t4.분류1 IN ( '출장비', '조정비' )         THEN t4.금액 ELSE 0 END)    + sum(t4.보험금)    + sum(CASE   WHEN t4.분류1 = '수신료'      "
        strQuery += "        THEN t4.금액 ELSE 0 END)    + sum(CASE   WHEN t4.분류1 = '주유대금'         THEN t4.금액 ELSE 0 END)    + sum(CASE   WHEN t4.분류1 = 'CS환불' THEN t4.금액 ELSE 0 END)  "
        strQuery += "        + sum(CASE   WHEN t4.분류1 = '기타(출동)' THEN t4.금액 ELSE 0 END))    AS '대리점순수익', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '입금' AND t4.비고 LIKE '%이동통신사입금%' THEN t4.금액 ELSE 0 END) AS '이동통신사입금', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%카트입금%' THEN t4.금액 ELSE 0 END) AS '카드입금', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%현금입금%' THEN t4.금액 ELSE 0 END) AS '현금입금', "

        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%계좌입금%' THEN t4.금액 ELSE 0 END) AS '계좌입금', "

        strQuery += "sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%계좌입금%' THEN t4.금액 ELSE 0 END)  +sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%카트입금%' THEN t4.금액 ELSE 0 END) +sum(CASE   WHEN t5.분류 = '입금' AND t4.비고 LIKE '%이동통신사입금%' THEN t4.금액 ELSE 0 END) +sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%현금입금%' THEN t4.금액 ELSE 0 END) AS '총입금', "

        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%보증%' THEN t4.금액 ELSE 0 END) AS '출금보증', "

        strQuery += " SUM(CASE WHEN t5.분류 = '출금' AND (t4.비고 LIKE '%중개%' or t4.비고 LIKE '%출금%')"
        strQuery += " AND (t4.분류1 IN ('추가할인', '입금이체환불', '입금이체')"
        strQuery += " OR t4.비고 LIKE '%청소비%'"
        strQuery += " OR t4.비고 LIKE '%우수대리점 출동비 추가지원%'"
        strQuery += " OR t4.비고 LIKE '%금액정정%'"
        strQuery += " OR t4.비고 LIKE '%핸드폰출동%')"
        strQuery += " THEN t4.금액 ELSE 0 END) AS '출금중개',"


        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.분류1 = '입금' THEN t4.금액 ELSE 0 END) AS '출금입금', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%송금%' THEN t4.금액 ELSE 0 END) AS '출금송금', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%환급%' THEN t4.금액 ELSE 0 END) AS '출금환급', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%전자결제%' THEN t4.금액 ELSE 0 END) AS '출금전자결제', "
        strQuery += "   SUM(CASE WHEN t5.분류 = '출금' AND t4.비고 LIKE '%지사입금%'"

        strQuery += " and t4.분류1 IN ( '입금')"
        strQuery += "THEN t4.금액 ELSE 0 END) AS '출금지사입금',"



        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%전자결제%' THEN t4.금액 ELSE 0 END) AS '출금전자결제2', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%증권금융결제원%' THEN t4.금액 ELSE 0 END) AS '출금증권금융결제원', "
        strQuery += "        sum(CASE   WHEN t5.분류 = '출금' AND t4.비고 LIKE '%지사이월%' THEN t4.금액 ELSE 0 END) AS '출금지사이월'"
        strQuery += " , SUM(CASE WHEN t5.분류 = '출금' AND t4.분류1 = '입금' THEN t4.금액 ELSE 0 END) AS '출금지사입금2'"

        strQuery += " from  view_대리점  AS t1 "
        strQuery += "LEFT JOIN( "
        strQuery += "SELECT t2.기본, t3.대리점_아이디,t2.* "
        strQuery += "FROM view_입출금내역_기본 as t2  "
        strQuery += "INNER JOIN view_접수내역_기본 AS 정산 ON t2.이동번호 = 정산.이동번호  "
        strQuery += " inner join view_가맹점_기본 as t3 on  정산.대리점아이디 = t3.아이디  "
        strQuery += "WHERE 1=1  "


        strQuery += "and 입력일시 >= '" & Ss시작일자 & "' and 입력일시 <=  '" & Ss종료일자 & "'  "
        strQuery += "and 정산.접수방법!= 6 "
        strQuery += ") AS t4 ON t4.대리점_아이디 = t1.대리점_아이디 "
        strQuery += "inner join view_분류_통계용 as t5 on t5.분류코드 = t4.분류코드 AND t5.ID=t4.대리점_아이디_23  AND ('대리점'=t4.소속)  "


        strQuery += "  where 1=1 "

        strQuery += "  "

        strQuery += " GROUP BY t1.기본대리점명"
        strQuery += "  ) as t2 on t2.그룹대리점명 = t1.기본대리점명"

        strQuery += " where 1=1 "

        strQuery += " group by t1.기본대리점명"

        ' Clears the shared current-task text and shows a count of 0 before the query runs;
        ' DoEvents lets the label repaint first.
        Dim 진행건수 As Integer = 0
        AppGlobals.GlobalState.CurrentTask = ""
        ProgressLabel.Text = "" & CStr(진행건수) & ""
        Application.DoEvents()

        Dim Load_Answer As Boolean

        ' When GetDatatable returns False, DealerStatsGrid5 keeps its earlier binding and i stays
        ' 0, so the copy loop is skipped and the result is one empty yellow subtotal row.
        Load_Answer = DataAccess2.ServerRegistry.Server01.GetDatatable(strQuery, m_Adapter18, m_Table18)
        If Load_Answer = True Then
            DealerStatsGrid5.DataSource = m_Table18
            i = DealerStatsGrid5.RowCount
        End If

        Dim dataRowht As Integer = 0

        ' The display grid starts with exactly one row per source row; subtotal and spacer rows
        ' are added later by raising RowCount.
        Me.DealerStatisticsGrid.RowCount = i

        Dim 숫자 As Integer = 0
        ' 23 columns are created but only indices 0 to 21 get names; the copy loops write cells 0
        ' to 21, and columns 10 and 12 are hidden.
        DealerStatisticsGrid.ColumnCount = 23
        DealerStatisticsGrid.Columns(0).Name = "대리점"
        DealerStatisticsGrid.Columns(1).Name = "상태"
        DealerStatisticsGrid.Columns(2).Name = "총출동"
        DealerStatisticsGrid.Columns(3).Name = "출장비"
        DealerStatisticsGrid.Columns(4).Name = "출장비조정비"
        DealerStatisticsGrid.Columns(5).Name = "조정비"
        DealerStatisticsGrid.Columns(6).Name = "보험금"
        DealerStatisticsGrid.Columns(7).Name = "수신료"
        DealerStatisticsGrid.Columns(8).Name = "주유대금"
        DealerStatisticsGrid.Columns(9).Name = "CS환불"
        DealerStatisticsGrid.Columns(10).Name = "기타(출동)"
        DealerStatisticsGrid.Columns(10).Visible = False
        DealerStatisticsGrid.Columns(11).Name = "매출합계"
        DealerStatisticsGrid.Columns(12).Name = "대리점수익"
        DealerStatisticsGrid.Columns(12).Visible = False
        DealerStatisticsGrid.Columns(13).Name = "(입금)이통사"
        DealerStatisticsGrid.Columns(14).Name = "카드"
        DealerStatisticsGrid.Columns(15).Name = "현금입금"
        DealerStatisticsGrid.Columns(16).Name = "계좌입금"
        DealerStatisticsGrid.Columns(17).Name = "입금합계"
        DealerStatisticsGrid.Columns(18).Name = "출금보증"
        DealerStatisticsGrid.Columns(19).Name = "출금중개"
        DealerStatisticsGrid.Columns(20).Name = "출금입금"
        DealerStatisticsGrid.Columns(21).Name = "출금송금"

        Dim 아이디 As String = ""
        Dim 대리점합계 As Long = 0
        Dim st_아이디 As String = ""

        ' Seeding the group key from the first source row stops row 0 from writing a subtotal
        ' before any data; with no rows the key stays empty.
        If i > 0 Then
            If DealerStatsGrid5.Rows(0).Cells(1).Value Is Nothing Then
                아이디 = ""
            Else
                아이디 = DealerStatsGrid5.Rows(0).Cells(1).Value.ToString
            End If
        End If

        ' Rows are grouped by consecutive equal values in the dealer-name result column, so the row
        ' order returned by the query decides the groups. When the value changes, a yellow
        ' subtotal row for the previous group is written at j+숫자. Then 숫자 grows by 2 and two rows
        ' are appended, which leaves one empty row before the next group. Example with keys A, A,
        ' B: rows 0–1 hold A, row 2 holds the A subtotal, row 3 stays empty, row 4 holds B, and
        ' after the loop row 5 gets the B subtotal.
        For j As Integer = 0 To i - 1
            If DealerStatsGrid5.Rows(j).Cells(1).Value Is Nothing Then
                st_아이디 = ""
            Else
                st_아이디 = DealerStatsGrid5.Rows(j).Cells(1).Value.ToString
            End If

            If 아이디 <> st_아이디 Then
                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(0).Value = 아이디
                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(1).Value = ""
                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(13).Value = 대리점합계
                For k As Integer = 0 To 20
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(k).Style.BackColor = Color.Yellow
                Next

                아이디 = st_아이디
                대리점합계 = 0

                숫자 = 숫자 + 1
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
            End If

            ' Columns 2 to 13 are stored as truncated numbers, for example "1234.7" becomes 1234
            ' and "-3.5" becomes -3; the other columns keep their text, and NULL or DBNull becomes
            ' an empty string.
            For k As Integer = 0 To 20
                If DealerStatsGrid5.Rows(j).Cells(k).Value Is Nothing OrElse IsDBNull(DealerStatsGrid5.Rows(j).Cells(k).Value) Then
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(k).Value = ""
                ElseIf k > 1 And k < 14 Then
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(k).Value = Fix(DealerStatsGrid5.Rows(j).Cells(k).Value.ToString)
                Else
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(k).Value = DealerStatsGrid5.Rows(j).Cells(k).Value.ToString
                End If
            Next

            대리점합계 = 대리점합계 + _셀숫자(DealerStatsGrid5.Rows(j).Cells(13).Value)
            ' Hidden column 12 is rebuilt after the copy loop as source column 11 plus source
            ' column 13, replacing the value copied there. For example, 1,000 and 250 give 1,250.
            ' Empty source cells count as 0; other values must hold numeric text or the conversion
            ' raises an error.
            Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(12).Value = _셀숫자(DealerStatsGrid5.Rows(j).Cells(11).Value) + _셀숫자(DealerStatsGrid5.Rows(j).Cells(13).Value)
            ' Column 21 of every data row is blanked whatever the source holds.
            Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(21).Value = ""
        Next

        숫자 = 숫자 + i
        dataRowht = 숫자
        ' Before this step RowCount equals i plus two rows per group change, so adding one makes
        ' index 숫자 + i the last row. Example: three rows with one change give a RowCount of 5,
        ' raised to 6, and the closing subtotal lands in row 5.
        Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
        Me.DealerStatisticsGrid.Rows(dataRowht).Cells(0).Value = 아이디
        Me.DealerStatisticsGrid.Rows(dataRowht).Cells(1).Value = ""
        ' The closing subtotal row takes its running total in column 13.
        Me.DealerStatisticsGrid.Rows(dataRowht).Cells(13).Value = 대리점합계
        For k As Integer = 0 To 20
            Me.DealerStatisticsGrid.Rows(dataRowht).Cells(k).Style.BackColor = Color.Yellow
        Next
        대리점합계 = 0
        숫자 = 숫자 + 1

        ' Numeric columns 2 to 9 are right-aligned, and Format is cleared on columns 2 to 15, so
        ' values appear exactly as stored, without thousands separators.
        DealerStatisticsGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DealerStatisticsGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DealerStatisticsGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DealerStatisticsGrid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DealerStatisticsGrid.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DealerStatisticsGrid.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DealerStatisticsGrid.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DealerStatisticsGrid.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DealerStatisticsGrid.Columns(2).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(3).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(4).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(5).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(6).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(7).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(8).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(9).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(10).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(11).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(12).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(13).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(14).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.Columns(15).DefaultCellStyle.Format = ""
        DealerStatisticsGrid.ResumeLayout()

        Me.Cursor = Windows.Forms.Cursors.Default
        WarningPanel.Visible = False

    End Sub

    ''' <summary>
    ''' Converts a grid cell to a whole number: Nothing or DBNull gives 0; otherwise the text goes
    ''' through CDbl under the current culture and is truncated toward zero, for example "12.9" to
    ''' 12 and "-12.9" to -12. Non-numeric text raises a conversion error.
    ''' </summary>
    Private Function _셀숫자(ByVal v As Object) As Double
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        Return Fix(CDbl(v.ToString))
    End Function

#Region "sub 그리드 더블버퍼 설정"
    ''' <summary>
    ''' DoubleBuffered is protected on Control, so it is reached through reflection with the
    ''' NonPublic and Instance flags and set to True on the given grid instance.
    ''' </summary>
    Private Sub _그리드_더블버퍼설정(ByVal grid As DataGridView)
        Dim gridType As Type = grid.GetType()

        Dim pi As System.Reflection.PropertyInfo = gridType.GetProperty("DoubleBuffered", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        pi.SetValue(grid, True, Nothing)
    End Sub
#End Region

    ''' <summary>
    ''' Merges rows already present in DealerStatsGrid5 to DealerStatsGrid10 into a 16-column
    ''' display, tagging each row with a server label in column 15. The six arguments give how many
    ''' rows to read from each grid, in that order, and must not exceed each grid's real row count.
    ''' </summary>
    Public Sub 통계보기_20250403(i_대리점5번DB숫자, i_대리점6번DB숫자, i_대리점7번DB숫자, i_대리점8번DB숫자, i_대리점9번DB숫자, i_대리점10번DB숫자)


        ' The initial row count is the sum of all six counts; every group change adds spacer and
        ' subtotal rows on top of it.
        Me.DealerStatisticsGrid.RowCount = i_대리점5번DB숫자 + i_대리점6번DB숫자 + i_대리점7번DB숫자 + i_대리점8번DB숫자 + i_대리점9번DB숫자 + i_대리점10번DB숫자
        Dim 숫자 As Integer = 0
        DealerStatisticsGrid.ColumnCount = 16
        DealerStatisticsGrid.Columns(0).Name = "대리점"
        DealerStatisticsGrid.Columns(1).Name = "상태"
        DealerStatisticsGrid.Columns(2).Name = "총출동"
        DealerStatisticsGrid.Columns(3).Name = "출장비"
        DealerStatisticsGrid.Columns(4).Name = "출장비조정비"
        DealerStatisticsGrid.Columns(5).Name = "조정비"
        DealerStatisticsGrid.Columns(6).Name = "보험금"
        DealerStatisticsGrid.Columns(7).Name = "수신료"
        DealerStatisticsGrid.Columns(8).Name = "주유대금"
        DealerStatisticsGrid.Columns(9).Name = "CS환불"
        DealerStatisticsGrid.Columns(10).Name = "기타(출동)"
        DealerStatisticsGrid.Columns(11).Name = "매출합계"
        DealerStatisticsGrid.Columns(12).Name = "대리점수익"
        DealerStatisticsGrid.Columns(13).Name = "(입금)이통사"
        DealerStatisticsGrid.Columns(14).Name = "카드입금"
        DealerStatisticsGrid.Columns(15).Name = "현금입금"


        Dim 대리점이름 As String = ""
        Dim 고객객단가 As Long = 0

        Dim st_이름 As String = ""

        ' Reads row 0 of DealerStatsGrid5 without a count check, so that grid needs at least one
        ' row when the method is called.
        If DealerStatsGrid5.Rows(0).Cells(0).Value Is Nothing Then
            대리점이름 = ""
        Else
            대리점이름 = DealerStatsGrid5.Rows(0).Cells(0).Value.ToString
        End If


        For j As Integer = 0 To i_대리점5번DB숫자 - 1
            If DealerStatsGrid5.Rows(j).Cells(0).Value Is Nothing Then

                st_이름 = ""
            Else

                st_이름 = DealerStatsGrid5.Rows(j).Cells(0).Value.ToString
            End If
            ' A change of dealer name in column 0 adds three rows: 숫자 grows by 1, the subtotal
            ' goes to j+숫자, then 숫자 grows by 2. Example with A, A, B: A fills rows 0 and 1, row 3
            ' holds A's subtotal, and B lands in row 5, leaving rows 2 and 4 empty.
            If 대리점이름 = st_이름 Then
            Else
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(0).Value = 대리점이름
                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(1).Value = ""

                ' The subtotal row holds the group's running total of source column 7 in column 6.
                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가

                대리점이름 = st_이름
                고객객단가 = 0

                숫자 = 숫자 + 1
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
            End If
            ' Columns 0 to 14 are copied as text; column 15 is then set to the label for the grid
            ' being read.
            For i As Integer = 0 To 14

                If DealerStatsGrid5.Rows(j).Cells(i).Value Is Nothing Then
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = ""

                Else
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = DealerStatsGrid5.Rows(j).Cells(i).Value.ToString

                End If

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(15).Value = "통합서버1"


            Next

            고객객단가 = 고객객단가 + Fix(DealerStatsGrid5.Rows(j).Cells(7).Value.ToString)
            ' Column 6 of each data row is replaced by the running group total, not the row's own
            ' value. Example: column 7 values 3,000 and 2,000 show 3,000 then 5,000. Column 7 must
            ' hold numeric text; an empty cell makes ToString or Fix fail.
            Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가

        Next

        Application.DoEvents()
        숫자 = 숫자 + i_대리점5번DB숫자

        For j As Integer = 0 To i_대리점6번DB숫자 - 1
            If DealerStatsGrid6.Rows(j).Cells(0).Value Is Nothing Then

                st_이름 = ""
            Else

                st_이름 = DealerStatsGrid6.Rows(j).Cells(0).Value.ToString
            End If
            ' Same grouping as the first block, continuing from the last name seen in the previous
            ' grid.
            If 대리점이름 = st_이름 Then
            Else
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(0).Value = 대리점이름
                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(1).Value = ""

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가

                대리점이름 = st_이름
                고객객단가 = 0

                숫자 = 숫자 + 1
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
            End If
            For i As Integer = 0 To 14
                If DealerStatsGrid6.Rows(j).Cells(i).Value Is Nothing Then
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = ""

                Else
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = DealerStatsGrid6.Rows(j).Cells(i).Value.ToString

                End If

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(15).Value = "통합서버2"

            Next

            고객객단가 = 고객객단가 + Fix(DealerStatsGrid6.Rows(j).Cells(7).Value.ToString)
            Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가
        Next
        숫자 = 숫자 + i_대리점6번DB숫자


        For j As Integer = 0 To i_대리점7번DB숫자 - 1
            If DealerStatsGrid7.Rows(j).Cells(0).Value Is Nothing Then

                st_이름 = ""
            Else

                st_이름 = DealerStatsGrid7.Rows(j).Cells(0).Value.ToString
            End If
            If 대리점이름 = st_이름 Then
            Else
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(0).Value = 대리점이름
                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(1).Value = ""

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가

                대리점이름 = st_이름
                고객객단가 = 0

                숫자 = 숫자 + 1
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
            End If
            For i As Integer = 0 To 14
                If DealerStatsGrid7.Rows(j).Cells(i).Value Is Nothing Then
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = ""

                Else
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = DealerStatsGrid7.Rows(j).Cells(i).Value.ToString

                End If

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(15).Value = "통합서버3"

            Next
            고객객단가 = 고객객단가 + Fix(DealerStatsGrid7.Rows(j).Cells(7).Value.ToString)

            Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가
        Next
        숫자 = 숫자 + i_대리점7번DB숫자


        For j As Integer = 0 To i_대리점8번DB숫자 - 1
            If DealerStatsGrid8.Rows(j).Cells(0).Value Is Nothing Then

                st_이름 = ""
            Else

                st_이름 = DealerStatsGrid8.Rows(j).Cells(0).Value.ToString
            End If
            If 대리점이름 = st_이름 Then
            Else
                숫자 = 숫자 + 1
                ' In this block the grid grows by two rows before the subtotal is written, so each
                ' group change here adds four rows instead of three.
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(0).Value = 대리점이름
                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(1).Value = ""

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가

                대리점이름 = st_이름
                고객객단가 = 0

                숫자 = 숫자 + 1
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
            End If
            For i As Integer = 0 To 14

                If DealerStatsGrid8.Rows(j).Cells(i).Value Is Nothing Then
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = ""

                Else
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = DealerStatsGrid8.Rows(j).Cells(i).Value.ToString

                End If

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(15).Value = "통합서버4"

            Next
            고객객단가 = 고객객단가 + Fix(DealerStatsGrid8.Rows(j).Cells(7).Value.ToString)

            Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가

        Next
        숫자 = 숫자 + i_대리점8번DB숫자


        For j As Integer = 0 To i_대리점9번DB숫자 - 1
            If DealerStatsGrid9.Rows(j).Cells(0).Value Is Nothing Then

                st_이름 = ""
            Else

                st_이름 = DealerStatsGrid9.Rows(j).Cells(0).Value.ToString
            End If
            If 대리점이름 = st_이름 Then
            Else
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(0).Value = 대리점이름
                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(1).Value = ""

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가

                대리점이름 = st_이름
                고객객단가 = 0

                숫자 = 숫자 + 1
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
            End If
            For i As Integer = 0 To 14

                If DealerStatsGrid9.Rows(j).Cells(i).Value Is Nothing Then
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = ""

                Else
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = DealerStatsGrid9.Rows(j).Cells(i).Value.ToString

                End If

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(15).Value = "통합서버5"


            Next
            고객객단가 = 고객객단가 + Fix(DealerStatsGrid9.Rows(j).Cells(7).Value.ToString)
            Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가


        Next
        숫자 = 숫자 + i_대리점9번DB숫자


        For j As Integer = 0 To i_대리점10번DB숫자 - 1
            If DealerStatsGrid10.Rows(j).Cells(0).Value Is Nothing Then

                st_이름 = ""
            Else

                st_이름 = DealerStatsGrid10.Rows(j).Cells(0).Value.ToString
            End If
            If 대리점이름 = st_이름 Then
            Else
                숫자 = 숫자 + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(0).Value = 대리점이름
                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(1).Value = ""

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가

                대리점이름 = st_이름
                고객객단가 = 0

                숫자 = 숫자 + 1
                숫자 = 숫자 + 1

                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
                Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1
            End If
            For i As Integer = 0 To 14
                If DealerStatsGrid10.Rows(j).Cells(i).Value Is Nothing Then
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = ""

                Else
                    Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(i).Value = DealerStatsGrid10.Rows(j).Cells(i).Value.ToString

                End If

                Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(15).Value = "통합DB매출내역서버6"

            Next
            고객객단가 = 고객객단가 + Fix(DealerStatsGrid10.Rows(j).Cells(7).Value.ToString)
            Me.DealerStatisticsGrid.Rows(j + 숫자).Cells(6).Value = 고객객단가

        Next
        고객객단가 = 0
        숫자 = 숫자 + 1
        Me.DealerStatisticsGrid.RowCount = Me.DealerStatisticsGrid.RowCount + 1

    End Sub

#End Region

#Region "관련 Event 발생"
    ''' <summary>
    ''' Opens the date picker for the end box through a local variable, then assigns the same
    ''' control back to the field.
    ''' </summary>
    Private Sub EndDateBox_Click(sender As Object, e As System.EventArgs) Handles EndDateBox.Click
        Dim Ss As MaskedTextBox = EndDateBox
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(Ss, "")
        EndDateBox = Ss

    End Sub

    Public Sub 감시상태변경()


    End Sub


    ''' <summary>
    ''' Refreshes the statistics on demand; nothing else in this class calls 자료확인.
    ''' </summary>
    Private Sub CheckStatsButton_Click(sender As Object, e As System.EventArgs) Handles CheckStatsButton.Click
        자료확인()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As System.EventArgs) Handles CloseButton.Click
        ' Hides rather than closes, matching FormClosing, so the loaded results remain when the
        ' form is shown again.
        Me.Hide()

    End Sub

    Private Sub ExcelButton_Click(sender As Object, e As System.EventArgs) Handles ExcelButton.Click

        ' The file name carries a timestamp to the second in the application folder, so two
        ' exports within one second target the same path.
        Call ScriptTools.Helpers.ExportGrid(Me.DealerStatisticsGrid, My.Application.Info.DirectoryPath & "\통합매출내역서-" & Format(Now, "yyyyMMddHHmmss") & ".xls", True)


    End Sub

    Private Sub StartDateBox_Click(sender As Object, e As System.EventArgs) Handles StartDateBox.Click
        ' Passes the start box straight to the picker, which writes the chosen date into the
        ' masked box.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(StartDateBox, "")

    End Sub

    Private Sub StartDateBox_MaskInputRejected(sender As Object, e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles StartDateBox.MaskInputRejected
    End Sub

#End Region

End Class
End Namespace
