' Shows PG charge totals per store for one branch over a chosen date range, with an
' individual-charge list under it. Load puts today's date in both date boxes and takes the branch
' code from the global database name. When the failure count equals 1, it also fills and shows the
' branch combo, and combo changes then overwrite that code. The list button runs 자료확인 to fill
' StoreSummaryGrid. Releasing the mouse on a summary row, or pressing the show-all button, runs
' 상점_상세내역보기 to fill StoreDetailGrid, which the Excel button exports. Both queries read the date
' boxes and g_선택한_대리점명 at the moment they run.
Imports System.Reflection

Namespace ZENNENO
Public Class Frm_07_통계_상점_PG충전내역

    Private dt_급전내역 As DataTable
    Private da_급전내역 As System.Data.SqlClient.SqlDataAdapter
    Private dt_기본대리점명 As System.Data.DataTable
    Private da_기본대리점명 As SqlClient.SqlDataAdapter


    Private dt_지사별상점_콤보 As System.Data.DataTable
    Private da_지사별상점_콤보 As SqlClient.SqlDataAdapter

    Private dt_회원아이디콤보용 As System.Data.DataTable
    Private da_회원아이디콤보용 As SqlClient.SqlDataAdapter
    Private dt_매장아이디콤보용 As System.Data.DataTable
    Private da_매장아이디콤보용 As SqlClient.SqlDataAdapter

    Private dt_총매출내역 As System.Data.DataTable
    Private da_총매출내역 As SqlClient.SqlDataAdapter

    Private dt_맴버십사용건수 As System.Data.DataTable
    Private da_맴버십사용건수 As SqlClient.SqlDataAdapter

    Private dt_후불사용건수 As System.Data.DataTable
    Private da_후불사용건수 As SqlClient.SqlDataAdapter


    Private dt_후불사용건수_개별 As System.Data.DataTable
    Private da_후불사용건수_개별 As SqlClient.SqlDataAdapter

    Private dt_잔돈부족건수 As System.Data.DataTable
    Private da_잔돈부족건수 As SqlClient.SqlDataAdapter

    Private dt_잔돈부족건수_개별 As System.Data.DataTable
    Private da_잔돈부족건수_개별 As SqlClient.SqlDataAdapter

    Private dt_포인트처리건수 As System.Data.DataTable
    Private da_포인트처리건수 As SqlClient.SqlDataAdapter

    Private dt_결제앱사용건수 As System.Data.DataTable
    Private da_결제앱사용건수 As SqlClient.SqlDataAdapter

    Private dt_현금사용건수 As System.Data.DataTable
    Private da_현금사용건수 As SqlClient.SqlDataAdapter

    Private dt_가족사석사용건수 As System.Data.DataTable
    Private da_가족사석사용건수 As SqlClient.SqlDataAdapter

    Private dt_가족사석사용금액 As System.Data.DataTable
    Private da_가족사석사용금액 As SqlClient.SqlDataAdapter

    Private dt_포인트처리내역 As System.Data.DataTable
    Private da_포인트처리내역 As SqlClient.SqlDataAdapter

    Private dt_PG충전금내역 As System.Data.DataTable
    Private da_PG충전금내역 As SqlClient.SqlDataAdapter

    Private dt_충전취소내역 As System.Data.DataTable
    Private da_충전취소내역 As SqlClient.SqlDataAdapter

    Private dt_환불내역 As System.Data.DataTable
    Private da_환불내역 As SqlClient.SqlDataAdapter

    Private dt_지사별충전내역 As System.Data.DataTable
    Private da_지사별충전내역 As SqlClient.SqlDataAdapter

    Private dt_대리점별충전내역 As System.Data.DataTable
    Private da_대리점별충전내역 As SqlClient.SqlDataAdapter

    Private dt_일별충전내역 As System.Data.DataTable
    Private da_일별충전내역 As SqlClient.SqlDataAdapter

    Private dt_월별충전내역 As System.Data.DataTable
    Private da_월별충전내역 As SqlClient.SqlDataAdapter

    Private dt_년별충전내역 As System.Data.DataTable
    Private da_년별충전내역 As SqlClient.SqlDataAdapter

    Private dt_시간별충전내역 As System.Data.DataTable
    Private da_시간별충전내역 As SqlClient.SqlDataAdapter

    Private dt_역별충전내역 As System.Data.DataTable
    Private da_역별충전내역 As SqlClient.SqlDataAdapter

    Private dt_결제수단별내역 As System.Data.DataTable
    Private da_결제수단별내역 As SqlClient.SqlDataAdapter

    Private dt_기업결제내역 As System.Data.DataTable
    Private da_기업결제내역 As SqlClient.SqlDataAdapter

    Private dt_후불결제내역 As System.Data.DataTable
    Private da_후불결제내역 As SqlClient.SqlDataAdapter

    Private dt_포인트적립내역 As System.Data.DataTable
    Private da_포인트적립내역 As SqlClient.SqlDataAdapter

    Private Is조회중 As Boolean
    Private str_시작일자 As String
    Private str_종료일자 As String
    Private t_long역_총금액 As Long
    Private t_long월_총금액 As Long

    Private Is콤보_이벤트_On As Boolean = False
    Private Is첫로드 As Boolean = True
    Private t_long년_총금액 As Long
    Private str_선택상점명 As String

    Private Const t_int역_총건수 As Integer = 10
    Private Is월별조회 As Boolean
    Private Const t_int월_총건수 As Integer = 9
    ''' <summary>
    ''' A VB array declaration gives the upper index, so this one has 11 elements (0 to 10). 년_총건수
    ''' below has 24 elements and each 시간별 array has 27.
    ''' </summary>
    Private 역_총건수(t_int역_총건수) As Integer
    Private Const t_int년_총건수 As Integer = 22
    Private 년_총건수(t_int년_총건수 + 1) As Integer
    Private Const t_int시간별_총건수 As Integer = 26
    Private t_시간_총금액 As Long
    Private 시간별_총건수(t_int시간별_총건수) As String
    Private 시간별_총금액(t_int시간별_총건수) As String
    Private 시간별_시간대(t_int시간별_총건수) As String
    Private Is자료확인완료 As Boolean = False

    Private t_long총충전금액 As Long
    Private t_long총포인트금액 As Long
    Private t_long총기업결제금액 As Long
    Private t_long총후불금액 As Long
    Private t_long총결제앱금액 As Long
    Private t_long총현금금액 As Long
    Private t_long총잔돈부족금액 As Long
    Private int_조회건수 As Integer
    Private t_long합계금액 As Long
    Private int_선택행 As Integer = 0
    Private 조회시각 As DateTime

    ''' <summary>
    ''' Last combo text recorded by the agency combo handler, so an event that repeats the same text
    ''' changes nothing.
    ''' </summary>
    Private g_콤보리스트값_변경_전 As String = ""
    ''' <summary>
    ''' Branch code placed in the belongBranchCode filter of both queries. Load seeds it and the
    ''' agency combo overwrites it.
    ''' </summary>
    Private g_선택한_대리점명 As String = ""

    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent 호출 뒤에 초기화 코드를 추가하세요.

    End Sub


    ''' <summary>
    ''' A close by the user or by code only hides the form and cancels the close, so the same
    ''' instance keeps its dates and branch for the next show. An application exit call or a Windows
    ''' shutdown lets the form really close.
    ''' </summary>
    Private Sub Frm_07_통계_상점_PG충전내역_FromClosing_감추기(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.ApplicationExitCall OrElse e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown Then Return
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub AgencyComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AgencyComboBox.SelectedIndexChanged


        Dim temp_콤보리스트값 As String = AgencyComboBox.Text

        ' Text equal to the last recorded value exits here, so re-selecting the same entry leaves
        ' the branch code as it is.
        If temp_콤보리스트값 = g_콤보리스트값_변경_전 Then Exit Sub
        g_콤보리스트값_변경_전 = temp_콤보리스트값
        g_선택한_대리점명 = temp_콤보리스트값

    End Sub

    Private Sub Frm_07_통계_상점_PG충전내역_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' With On Error Resume Next, a failing statement is skipped and the next one runs, so Load
        ' always reaches the line that sets Is콤보_이벤트_On back to True.
        On Error Resume Next

        Is콤보_이벤트_On = False


        ' Both boxes get today, so the default range is a single day. The queries extend the end
        ' to 23:59:59 of that day.
        Dim Toda As String = Format(Now, "yyyy-MM-dd")
        StartDateBox.Text = Toda
        EndDateBox.Text = Toda

        g_선택한_대리점명 = AppGlobals.GlobalState.DatabaseName

        '콤보박스 조회및 콤보박스 설정:  '상점소속 지사명
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then

            ' The combo items come from the branch list grid of the default instance of
            ' frm_0_0대리점관리자용.
            App.Configuration.RecordLoader.FillComboFromGrid(AgencyComboBox, My.Forms.frm_0_0대리점관리자용.dbg_대리점리스트)

            ' Setting Text to the seeded code selects the matching entry. Any SelectedIndexChanged
            ' it raises records the same value.
            AgencyComboBox.Text = g_선택한_대리점명

            AgencyPanel.Visible = True

        Else
            ' With the panel hidden the branch can't be changed from this form, so the queries
            ' keep the seeded code.
            AgencyPanel.Visible = False

        End If

        Is콤보_이벤트_On = True

    End Sub

    ''' <summary>
    ''' Sums, per store name, the charges with ChkCharge = 1 whose crtDateTime lies within the date
    ''' boxes and whose store belongs to the selected branch. It then binds the result to
    ''' StoreSummaryGrid. The Point column is Point + CorpCash + HaveMoney, so a row with 1000, 500
    ''' and 0 shows 1500.
    ''' </summary>
    Public Sub 자료확인()


        데이터그리드뷰_더블버퍼링_설정(StoreSummaryGrid)

        Me.Cursor = Cursors.WaitCursor


        Dim SSSS As String = Format(Now, "HH:mm:ss")

        Dim key_procDdate, key_procTime As String

        Dim ST_Date, ED_Date As Date


        ' Text that is not a full date in each masked box ends the method after the cursor is
        ' restored.
        If Not Date.TryParse(StartDateBox.Text, ST_Date) OrElse Not Date.TryParse(EndDateBox.Text, ED_Date) Then
            Me.Cursor = Cursors.Default
            MsgBox("날짜를 확인하세요.")
            Exit Sub
        End If


        ' The parsed dates have no time part, so CStr gives only the date in the current culture's
        ' format. Adding 23:59:59 makes the whole end day count. SQL Server has to parse these
        ' culture-formatted strings.
        key_procDdate = CStr(ST_Date)
        key_procTime = CStr(ED_Date) & " 23:59:59"


        Dim str_SQL_Text As String

        str_SQL_Text = ""

        str_SQL_Text = "SELECT S.StoreName," &
            " Sum(C.Point+C.CorpCash+C.HaveMoney) AS Point, " &
            " SUM(C.HaveMoney) AS '후불완료결제',  " &
            " SUM(C.CorpCash) AS '기업철회결제금', " &
            " SUM(C.Point) AS '포인트사용금액'  "

        ' The derived table C filters cu_Charge before the join. The join then supplies StoreName
        ' for grouping, so a store with no matching charge gets no row.
        str_SQL_Text += " FROM " & " (SELECT * FROM cu_Charge WHERE "

        str_SQL_Text += " crtDateTime >= '" & key_procDdate & "' AND crtDateTime <= '" & key_procTime & "' "

        ' Replace doubles each single quote so a quote in the branch code stays inside the SQL
        ' literal.
        str_SQL_Text += " AND ChkCharge = 1 AND StoreIdx IN (SELECT StoreIdx FROM st_store WHERE belongBranchCode in ('" & Replace(g_선택한_대리점명, "'", "''") & "'))"

        str_SQL_Text += " ) AS C INNER JOIN st_store "

        str_SQL_Text += " AS S ON C.StoreIdx = S.StoreIdx " & " GROUP BY S.StoreName "


        ' When the query fails, the grid is cleared and the styling below is skipped.
        If DataAccess2.ServerRegistry.Server01.GetDatatable(str_SQL_Text, da_총매출내역, dt_총매출내역) = False Then
            StoreSummaryGrid.DataSource = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub

        Else
            StoreSummaryGrid.DataSource = dt_총매출내역
        End If


        ' Indices follow the SELECT order: 0 StoreName, 1 the total, 2 후불완료결제, 3 기업철회결제금. 포인트사용금액
        ' at index 4 keeps the default style.
        StoreSummaryGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        StoreSummaryGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        StoreSummaryGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' This format shows 1500 as "1,500 원".
        StoreSummaryGrid.Columns(1).DefaultCellStyle.Format = "#,##0 ""원"""
        StoreSummaryGrid.Columns(2).DefaultCellStyle.Format = "#,##0 ""원"""
        StoreSummaryGrid.Columns(3).DefaultCellStyle.Format = "#,##0 ""원"""

        StoreSummaryGrid.Columns(0).Width = 200
        StoreSummaryGrid.Columns(1).Width = 70
        StoreSummaryGrid.Columns(2).Width = 70
        StoreSummaryGrid.Columns(3).Width = 70

        StoreSummaryGrid.ClearSelection()

        StoreSummaryGrid.ResumeLayout()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub EndDateBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EndDateBox.Click
        Call DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(EndDateBox, "종료일자")
    End Sub

    Private Sub StartDateBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StartDateBox.Click
        Call DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(StartDateBox, "시작일자")
    End Sub

    Public Sub 감시상태변경()

    End Sub

    Private Sub StoreListButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StoreListButton.Click

        자료확인()

    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click

        ' Only hides, like the closing handler, so reopening shows the last results and dates.
        Me.Hide()

    End Sub

    Private Sub ExcelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExcelButton.Click

        ' Exports StoreDetailGrid, not the summary, to an .xls file in the application folder. The
        ' timestamp in the file name keeps exports made at different seconds apart.
        ScriptTools.Helpers.ExportGrid(StoreDetailGrid, IO.Path.Combine(My.Application.Info.DirectoryPath, "상점정산별PG충전내역" & Format(Now, "yyyy-MM-dd (HH시mm분 ss초)") & ".xls"), True)

    End Sub


    Private Sub StartDateBox_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles StartDateBox.MaskInputRejected

    End Sub


    ''' <summary>
    ''' DoubleBuffered is a protected Control property, so it is set through reflection with
    ''' NonPublic binding. Each query calls this again, and setting True again changes nothing.
    ''' </summary>
    Private Sub 데이터그리드뷰_더블버퍼링_설정(e As DataGridView)

        Dim oType As Type = e.GetType()
        Dim oPI As PropertyInfo = oType.GetProperty("DoubleBuffered", BindingFlags.Instance Or BindingFlags.NonPublic)
        oPI.SetValue(e, True, Nothing)

    End Sub

    Private Sub StoreSummaryGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles StoreSummaryGrid.CellContentClick

    End Sub

    Private Sub StoreSummaryGrid_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles StoreSummaryGrid.CellMouseUp


        ' Clicks on a header report index -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        ' Reads the store name from column 0. A DBNull cell gives "" through ToString, which makes
        ' the detail query unfiltered, as the show-all button does.
        Dim temp상점명 As String = StoreSummaryGrid.Rows(e.RowIndex).Cells(0).Value.ToString.Trim()

        상점_상세내역보기(temp상점명)

    End Sub
    ''' <summary>
    ''' Lists individual charges for the same date range, ChkCharge and branch filter as 자료확인,
    ''' narrowed to one name when s_상점명 is not empty, and binds them to StoreDetailGrid.
    ''' </summary>
    Public Sub 상점_상세내역보기(s_상점명 As String)

        데이터그리드뷰_더블버퍼링_설정(StoreDetailGrid)

        Me.Cursor = Cursors.WaitCursor


        Dim SSSS As String = Format(Now, "HH:mm:ss")

        Dim key_procDdate, key_procTime As String

        Dim ST_Date, ED_Date As Date


        If Not Date.TryParse(StartDateBox.Text, ST_Date) OrElse Not Date.TryParse(EndDateBox.Text, ED_Date) Then
            Me.Cursor = Cursors.Default
            MsgBox("날짜를 확인하세요.")
            Exit Sub
        End If


        key_procDdate = CStr(ST_Date)
        key_procTime = CStr(ED_Date) & " 23:59:59"


        Dim str_SQL_Text As String


        str_SQL_Text = ""

        ' The SELECT order fixes the indices used below: 8 is 입금일자 and 10 is PrevChargePrice.
        ' 결제앱사용건수 is a scalar subquery. It takes the newest su_deviceIO sIdx with msgdetail
        ' 'Deduction' for the matching charger, finds the cu_charge rows whose order_DIdx equals
        ' it, and returns those stores' charge. If that yields more than one row, SQL Server fails
        ' the whole query.
        str_SQL_Text = "SELECT U.StoreName as StoreName,  " &
            " SS.CropUserID as '금액기록아이디', " &
            " S.StoreName AS '상점명',   " &
            " C.PayWay AS '결제금액', " &
            " C.Name AS '정산가맹점', " &
            " C.StoreIdx AS '가맹점ID', " &
            " CP2.hanName , " &
            "  CP.hanName ,C.crtDateTime as '입금일자', " &
            " (SELECT charge FROM st_store WHERE StoreIdx in (select StoreIdx from cu_charge where order_DIdx in( SELECT MAX(SD.sIdx) FROM su_deviceIO AS SD WHERE SD.chrgerid = ctrlBoardIdx AND msgdetail = 'Deduction'))) as '결제앱사용건수', " &
            " SS.PrevChargePrice, " &
            " SS.PrevChargeTime, " &
            " C.cuIdx "

        str_SQL_Text += " FROM " & " (SELECT * FROM cu_Charge WHERE "

        str_SQL_Text += " crtDateTime >= '" & key_procDdate & "' AND crtDateTime <= '" & key_procTime & "' "

        str_SQL_Text += " AND ChkCharge = 1 AND StoreIdx IN (SELECT StoreIdx FROM st_store WHERE belongBranchCode in ('" & Replace(g_선택한_대리점명, "'", "''") & "'))"

        ' An empty name adds no condition, so every branch charge in the range is listed. The
        ' match is on cu_Charge.Name, and the N prefix makes the literal Unicode.
        If Not s_상점명 = "" Then
            str_SQL_Text += " AND Name = N'" & Replace(s_상점명, "'", "''") & "'"
        End If

        ' CH joins cu_charge again on cuIdx to reach usekey. The inner joins drop charges without
        ' a matching su_user or su_corporate row. The left join keeps charges without a
        ' cu_chargeStart row, leaving the SS columns null.
        str_SQL_Text += " ) AS C  INNER JOIN st_store  " &
            " AS S  ON C.StoreIdx = S.StoreIdx " &
            " INNER JOIN cu_charge AS CH ON CH.cuIdx = C.cuIdx   " &
            " inner join su_user as U on CH.usekey = U.v_userkey " &
            " Inner JOIN su_corporate as CP on U.corpKey = CP.v_corporatekey" &
            " Inner JOIN su_corporate as CP2 on CP.v_corporatekey = CP2.v_corporatekey" &
            " LEFT OUTER JOIN cu_chargeStart AS SS ON C.cuIdx = SS.cuIdx "

        ' When the query fails, the grid keeps its previous data source and the formatting below
        ' still runs against it.
        If DataAccess2.ServerRegistry.Server01.GetDatatable(str_SQL_Text, da_PG충전금내역, dt_PG충전금내역) = False Then

        Else
            StoreDetailGrid.DataSource = dt_PG충전금내역
        End If


        StoreDetailGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        StoreDetailGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        StoreDetailGrid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        ' Column 8 is 입금일자, taken from crtDateTime and shown to the second.
        StoreDetailGrid.Columns(8).DefaultCellStyle.Format = "yyyy-MM-dd HH:mm:ss"
        StoreDetailGrid.Columns(3).DefaultCellStyle.Format = "#,##0 ""원"""
        StoreDetailGrid.Columns(4).DefaultCellStyle.Format = "#,##0 ""원"""
        StoreDetailGrid.Columns(10).DefaultCellStyle.Format = "#,##0 ""원"""
        StoreDetailGrid.Columns(7).DefaultCellStyle.Format = "#,##0 ""원"""
        StoreDetailGrid.Columns(9).DefaultCellStyle.Format = "#,##0 ""원"""
        StoreDetailGrid.Columns(0).Width = 120
        StoreDetailGrid.Columns(1).Width = 200
        StoreDetailGrid.Columns(2).Width = 200
        StoreDetailGrid.Columns(3).Width = 70
        StoreDetailGrid.Columns(4).Width = 70
        StoreDetailGrid.Columns(5).Width = 70
        StoreDetailGrid.Columns(6).Width = 70
        StoreDetailGrid.Columns(7).Width = 70
        StoreDetailGrid.Columns(9).Width = 70
        StoreDetailGrid.ClearSelection()

        StoreDetailGrid.ResumeLayout()

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Passing "" drops the name filter, so the detail grid lists every charge of the branch in the
    ''' range.
    ''' </summary>
    Private Sub ShowAllButton_Click(sender As Object, e As EventArgs) Handles ShowAllButton.Click

        상점_상세내역보기("")


    End Sub
End Class
End Namespace
