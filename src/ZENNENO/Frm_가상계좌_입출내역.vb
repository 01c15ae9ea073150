' Builds delivery-call statistics for a date range chosen in two masked date boxes. Results show
' as a per-store grid and a per-courier grid, on panels switched by three tab-like labels. 통계내용보기
' drives each refresh in a fixed order: check the dates, load whole-range totals into the class
' fields through 통계읽기, load raw call rows into DateSourceGrid, group those rows by store, then run
' a separate grouped query for couriers and add a totals row. Every query unions Gisa_Call_Fix
' with GisaCall_View over the same date bounds, narrowed to one agency when
' AppGlobals.GlobalState.AgencyFilterEnabled is set. Steps pass state through the grids, the date
' boxes, GlobalState.SqlText and the g-prefixed fields.
Namespace ZENNENO
Public Class Frm_가상계좌_입출내역
    ''' <summary>
    ''' Whole-range totals, overwritten by 통계읽기 on each successful read. 기사통계합계표시 declares locals
    ''' with some of these names, and those locals hide the fields inside that method.
    ''' </summary>
    Dim gst고객아이디 As Long = 0
    Dim g선불건수 As Long = 0
    Dim g총건수 As Long = 0
    Dim g정상건수 As Long = 0
    Dim g정상출건수 As Long = 0
    Dim g정상금액합계 As Long = 0
    Dim g정산금액 As Long = 0
    Dim g출건수 As Long = 0

    ''' <summary>
    ''' Each table and adapter pair is passed together to GetDatatable. The CallGisaFix pair feeds
    ''' DateSourceGrid and the CallHouse pair feeds CourierSourceGrid.
    ''' </summary>
    Dim md_tbl_CallGisaFix As System.Data.DataTable
    Dim sda_CallGisaFix As System.Data.SqlClient.SqlDataAdapter
    Dim md_tbl_CallHouse As System.Data.DataTable
    Dim sda_CallHouse As System.Data.SqlClient.SqlDataAdapter
    Dim md_tbl_call대리점 As System.Data.DataTable
    Dim sda_call대리점 As System.Data.SqlClient.SqlDataAdapter
    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Gives both date boxes the same text from the timestamp helper and marks AllAgenciesLabel as
    ''' the selected tab, with the other two dimmed. No query runs until the button or a date box is
    ''' clicked.
    ''' </summary>
    Private Sub Frm_가상계좌_입출내역_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ls날짜 As String

        ls날짜 = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
        Me.StartDateBox.Text = ls날짜
        Me.EndDateBox.Text = ls날짜

        Me.AllAgenciesLabel.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AllAgenciesLabel.ForeColor = Color.Black
        Me.StoreStatsLabel.BackColor = Color.Gainsboro
        Me.StoreStatsLabel.ForeColor = Color.Gray
        Me.CourierStatsLabel.BackColor = Color.Gainsboro
        Me.CourierStatsLabel.ForeColor = Color.Gray
    End Sub
    ''' <summary>
    ''' Selects the store tab: the clicked label gets the highlight pair, the other two get the
    ''' dimmed pair, and only StoreStatsPanel is shown.
    ''' </summary>
    Private Sub lab_Click(ByVal sender As System.Object, e As EventArgs) Handles StoreStatsLabel.Click
        Me.StoreStatsLabel.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StoreStatsLabel.ForeColor = Color.Black
        Me.AllAgenciesLabel.BackColor = Color.Gainsboro
        Me.AllAgenciesLabel.ForeColor = Color.Gray
        Me.CourierStatsLabel.BackColor = Color.Gainsboro
        Me.CourierStatsLabel.ForeColor = Color.Gray

        StoreStatsPanel.Visible = True
        CourierStatsPanel.Visible = False
    End Sub
    ''' <summary>
    ''' Same pattern as the store handler, but it shows CourierStatsPanel and hides StoreStatsPanel.
    ''' </summary>
    Private Sub LAB_기사통계_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CourierStatsLabel.Click
        Me.CourierStatsLabel.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CourierStatsLabel.ForeColor = Color.Black
        Me.StoreStatsLabel.BackColor = Color.Gainsboro
        Me.StoreStatsLabel.ForeColor = Color.Gray
        Me.AllAgenciesLabel.BackColor = Color.Gainsboro
        Me.AllAgenciesLabel.ForeColor = Color.Gray

        StoreStatsPanel.Visible = False
        CourierStatsPanel.Visible = True
    End Sub
    ''' <summary>
    ''' Recolours the labels to select the all-agencies tab but leaves both panels' visibility as it
    ''' was.
    ''' </summary>
    Private Sub lab_대리점전체_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllAgenciesLabel.Click
        Me.AllAgenciesLabel.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AllAgenciesLabel.ForeColor = Color.Black
        Me.CourierStatsLabel.BackColor = Color.Gainsboro
        Me.CourierStatsLabel.ForeColor = Color.Gray
        Me.StoreStatsLabel.BackColor = Color.Gainsboro
        Me.StoreStatsLabel.ForeColor = Color.Gray
    End Sub
    ''' <summary>
    ''' Runs one full refresh and empties both stats grids first. Raw rows are sorted by 콜콜업체명
    ''' before 상점통계, because that method groups runs of consecutive equal names. They are sorted
    ''' back by 접수시간 afterwards. 기사통계 runs its own query and does not read DateSourceGrid, so its
    ''' place in the order does not depend on the sort.
    ''' </summary>
    Sub 통계내용보기()


        Me.CourierStatsGrid.RowCount = 0
        Me.StoreStatsGrid.RowCount = 0

        ' IsDate guards the CType conversions in the later steps; a bad date stops the refresh
        ' here before any query.
        If Not IsDate(Me.StartDateBox.Text) OrElse Not IsDate(Me.EndDateBox.Text) Then
            MsgBox("조회 날짜를 확인하세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        '특정 접수에 대한 처리표 원본 표시  기존 변수 ======================================
        접수통계집계보기()

        '해당기간 원본 표시  기존 변수 ========================================================
        원본자료읽기_통계일자_20160426()

        '콜원본정렬
        Me.DateSourceGrid.Sort(Me.DateSourceGrid.Columns("콜콜업체명"), System.ComponentModel.ListSortDirection.Ascending)

        '특정 상점에 대한 처리표 원본 표시 
        상점통계_20160426()

        '특정 기사에 대한 처리표 원본 표시 
        기사통계_20160426()

        '콜원본 복원정렬
        Me.DateSourceGrid.Sort(Me.DateSourceGrid.Columns("접수시간"), System.ComponentModel.ListSortDirection.Ascending)

    End Sub
    ''' <summary>
    ''' Turns DateSourceGrid rows into one StoreStatsGrid row per run of equal trimmed 콜콜업체명 values,
    ''' then appends a totals row. Columns 0, 1, 2, 3 and 5 receive name, all rows, settled rows,
    ''' settled amount and unsettled rows; column 4 is not written.
    ''' </summary>
    Sub 상점통계_20160426()

        ' X변수 초기화

        Dim x As Integer
        ' Name of the group being accumulated; empty means no group has started yet.
        Dim vst상점 As String
        ' Index of the next StoreStatsGrid row to write. After the loop it points at the last
        ' store row.
        Dim vn현원스 As Integer
        ' gx건수, gd건수, gz건수 and gx금액 are per store and reset at each flush. gd금액 and the v-prefixed
        ' counters run across all rows and feed only the totals row.
        Dim gx건수 As Integer
        Dim gx금액 As Long

        Dim gd건수 As Integer
        Dim gd금액 As Long
        Dim gz건수 As Integer

        Dim v정상건수 As Integer
        Dim v정상출건수 As Integer
        Dim v비정상건수 As Integer
        Dim 옵션문자 As String

        gx건수 = 0
        gx금액 = 0

        gd건수 = 0
        gd금액 = 0
        gz건수 = 0

        v정상건수 = 0
        v정상출건수 = 0
        v비정상건수 = 0

        vst상점 = ""

        '  정렬하기 --------------------------------------------------------------------------
        If Me.DateSourceGrid.RowCount < 1 Then Exit Sub

        옵션문자 = ""

        '자료 상점 별로 집계 
        Me.StoreStatsGrid.RowCount = 0
        vn현원스 = 0
        For x = 0 To Me.DateSourceGrid.RowCount - 1
            ' A name that differs from vst상점 closes the current group. While vst상점 is still empty
            ' nothing is written, so rows with an empty trimmed name met before the first named
            ' store are counted into that store's group.
            If vst상점 <> Me.DateSourceGrid.Rows(x).Cells("콜콜업체명").Value.ToString.Trim Then
                If vst상점 <> "" Then
                    '데이터를 추가 
                    Me.StoreStatsGrid.RowCount = Me.StoreStatsGrid.RowCount + 1
                    ' Writes the finished group at row vn현원스. The new name and the zeroed counters
                    ' then start the next group, beginning with the current row.
                    Me.StoreStatsGrid.Rows(vn현원스).Cells(0).Value = vst상점
                    Me.StoreStatsGrid.Rows(vn현원스).Cells(1).Value = gx건수
                    Me.StoreStatsGrid.Rows(vn현원스).Cells(2).Value = gd건수
                    Me.StoreStatsGrid.Rows(vn현원스).Cells(3).Value = gx금액
                    Me.StoreStatsGrid.Rows(vn현원스).Cells(5).Value = gz건수

                    vn현원스 = vn현원스 + 1
                    vst상점 = Me.DateSourceGrid.Rows(x).Cells("콜콜업체명").Value.ToString.Trim

                    gx건수 = 0
                    gd건수 = 0
                    gz건수 = 0
                    gx금액 = 0
                Else
                    vst상점 = Me.DateSourceGrid.Rows(x).Cells("콜콜업체명").Value.ToString.Trim

                End If
            End If

            ' Every row counts toward its store's column 1 and the overall total, whatever its
            ' 키타입.
            gx건수 = gx건수 + 1
            v정상출건수 = v정상출건수 + 1

            ' Only rows with Val(키타입) below 5 are split into settled rows (정산 equal to the current
            ' DatabaseName) and unsettled rows; rows at 5 or above count in column 1 only.
            ' Example: store A has 키타입 1, matching 정산 and 요금 3000; a second A row has 키타입 1 and
            ' another 정산; store B has 키타입 7. A gets 2, 1, 3000, 1 in columns 1, 2, 3, 5, B gets 1,
            ' 0, 0, 0, and the totals are 3, 1, 3000, 1.
            If Val(Me.DateSourceGrid.Rows(x).Cells("키타입").Value.ToString()) < 5 Then
                If Me.DateSourceGrid.Rows(x).Cells("정산").Value.ToString.Trim = AppGlobals.GlobalState.DatabaseName Then
                    gd건수 = gd건수 + 1
                    ' 요금 is trimmed text added to a Long through implicit conversion. Text that is
                    ' not numeric raises an error here, and this method has no error trap of its
                    ' own.
                    gx금액 = gx금액 + Me.DateSourceGrid.Rows(x).Cells("요금").Value.ToString.Trim
                    v정상건수 = v정상건수 + 1
                    gd금액 = gd금액 + Me.DateSourceGrid.Rows(x).Cells("요금").Value.ToString.Trim
                Else
                    gz건수 = gz건수 + 1
                    v비정상건수 = v비정상건수 + 1
                End If
            Else
            End If

        Next  'x

        ' Writes the last group, which the loop never closes because no later name change follows
        ' it.
        If gx건수 > 0 Then
            Me.StoreStatsGrid.RowCount = Me.StoreStatsGrid.RowCount + 1
            Me.StoreStatsGrid.Rows(vn현원스).Cells(0).Value = vst상점
            Me.StoreStatsGrid.Rows(vn현원스).Cells(1).Value = gx건수
            Me.StoreStatsGrid.Rows(vn현원스).Cells(2).Value = gd건수
            Me.StoreStatsGrid.Rows(vn현원스).Cells(3).Value = gx금액
            Me.StoreStatsGrid.Rows(vn현원스).Cells(5).Value = gz건수
        End If

        '합계 한 줄 추가 
        Me.StoreStatsGrid.RowCount = Me.StoreStatsGrid.RowCount + 1
        ' The totals row goes one past the last store row, so its index equals the number of store
        ' groups.
        vn현원스 = vn현원스 + 1
        If Me.StoreStatsGrid.RowCount > 0 Then
            Me.StoreStatsGrid.Rows(vn현원스).Cells(0).Value = "합계표시"

            ' N0 formatting applies to the whole amount column, store rows included.
            Me.StoreStatsGrid.Columns(3).DefaultCellStyle.Format = "N0"
            Me.StoreStatsGrid.Rows(vn현원스).Cells(3).Value = gd금액

            Me.StoreStatsGrid.Rows(vn현원스).Cells(1).Value = v정상출건수
            Me.StoreStatsGrid.Rows(vn현원스).Cells(2).Value = v정상건수
            Me.StoreStatsGrid.Rows(vn현원스).Cells(5).Value = v비정상건수

            '특정 칸에 색칠하기 


            Me.StoreStatsGrid.Rows(vn현원스).Cells(0).Style.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))

            Me.StoreStatsGrid.Rows(vn현원스).Cells("상점정상건수").Style.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.StoreStatsGrid.Rows(vn현원스).Cells("상점정상금액").Style.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.StoreStatsGrid.Rows(vn현원스).Cells("상점통계대리점명").Style.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.StoreStatsGrid.Rows(vn현원스).Cells("상점_출건수").Style.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))

        Else
        End If
        Me.StoreStatsGrid.ClearSelection()
    End Sub
    ''' <summary>
    ''' Builds a per-courier summary from one grouped SQL query and copies it into CourierStatsGrid,
    ''' plus an extra last row for totals. Under On Error Resume Next, a failing statement is
    ''' skipped and execution continues with the next one.
    ''' </summary>
    Sub 기사통계_20160426()

        On Error Resume Next

        Dim 처리경과문자1, 처리경과문자2 As String
        Dim 옵션문자 As String
        Dim 옵션문자2 As String

        Dim vdt시작일자 As Date
        Dim vdt종료일자 As Date

        ' Reads the date boxes after 접수통계집계보기 and 원본자료읽기 may have shortened the range, so this
        ' query uses the same end date, clamped or not.
        vdt시작일자 = CType(Me.StartDateBox.Text, Date)
        vdt종료일자 = CType(Me.EndDateBox.Text, Date)

        ' Both bounds start as the start date and are passed to BuildSuffixedPair. The values it
        ' returns become the between limits for both sources.
        Dim 월일자첫번째 As Object = vdt시작일자
        Dim 월일자마지막 As Object = vdt시작일자
        Call App.Configuration.RecordLoader.BuildSuffixedPair(CStr(vdt시작일자), CStr(vdt종료일자), 월일자첫번째, 월일자마지막)

        처리경과문자1 = " avg(TimeCheck) as 처리경과1, 0 as 처리경과2,"
        처리경과문자2 = " 0 as 처리경과1, avg(plusTime) as 처리경과2,"

        옵션문자 = ""
        ' With the agency filter on, a row qualifies if either 콜대리점코드 or 대리점코드 equals AgencyCode.
        ' The same clause is appended to both halves of the union.
        If AppGlobals.GlobalState.AgencyFilterEnabled = True Then
            옵션문자 = " and (콜대리점코드='" & AppGlobals.GlobalState.AgencyCode & "' or 대리점코드='" & AppGlobals.GlobalState.AgencyCode & "')"
        Else
        End If

        옵션문자2 = " select 배정담당, sum(총건수) as 총건수, sum(정상건수) as 정상건수, sum(선불건수) as 선불건수,"
        옵션문자2 = 옵션문자2 & " sum(일반배달) as 일반배달, sum(퀵심부름) as 퀵심부름, sum(선불수수료) as 선불수수료,"
        옵션문자2 = 옵션문자2 & " sum(정상금액) as 정상금액, sum(B_수수료) as B_수수료, sum(심부름금액) as 심부름금액,"
        옵션문자2 = 옵션문자2 & " sum(기사정산) as 기사정산, avg(점수) as 점수, 대리점명,"
        옵션문자2 = 옵션문자2 & " sum(처리경과1) as 처리경과1, sum(처리경과2) as 처리경과2"
        옵션문자2 = 옵션문자2 & " from ("
        옵션문자2 = 옵션문자2 & " select 기사배정담당 as 배정담당, count(*) as 총건수,"
        옵션문자2 = 옵션문자2 & " sum(case when isnull(prepayfeeKind,0)=20 then 1 else 0 end ) as 선불건수,"
        옵션문자2 = 옵션문자2 & " count(*) as 일반배달, sum(isnull(expressfee,0)) as 퀵심부름,"
        옵션문자2 = 옵션문자2 & " sum(isnull(prepayfee,0)) as 선불수수료, sum(수수료) as B_수수료,"
        옵션문자2 = 옵션문자2 & " sum(isnull(expressfee,0) - isnull(prepayfee,0)) as 심부름금액,"
        옵션문자2 = 옵션문자2 & " avg(기사점수) as 점수, 대리점명,"
        옵션문자2 = 옵션문자2 & " sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 1 else 0 end ) as 정상건수,"
        옵션문자2 = 옵션문자2 & 처리경과문자1
        옵션문자2 = 옵션문자2 & " sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 요금 else 0 end ) as 정상금액, sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 기사수입금 else 0 end ) as 기사정산 from Gisa_Call_Fix"
        옵션문자2 &= " where 접수시간 between '" & 월일자첫번째 & "' and '" & 월일자마지막 & "'"
        옵션문자2 = 옵션문자2 & 옵션문자
        옵션문자2 = 옵션문자2 & " group by 기사배정담당, 대리점명"
        옵션문자2 = 옵션문자2 & " union all"
        옵션문자2 = 옵션문자2 & " select 기사배정담당, count(*), sum(case when isnull(prepayfeeKind,0)=20 then 1 else 0 end ), count(*), sum(isnull(expressfee,0)), sum(isnull(prepayfee,0)), sum(수수료), sum(isnull(expressfee,0) - isnull(prepayfee,0)), avg(기사점수), 대리점명, sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 1 else 0 end ),"
        옵션문자2 = 옵션문자2 & 처리경과문자2
        옵션문자2 = 옵션문자2 & " sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 요금 else 0 end ), sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 기사수입금 else 0 end ) from GisaCall_View"
        옵션문자2 &= " where 접수시간 between '" & 월일자첫번째 & "' and '" & 월일자마지막 & "'"
        옵션문자2 = 옵션문자2 & 옵션문자
        옵션문자2 = 옵션문자2 & " group by 기사배정담당, 대리점명"
        옵션문자2 = 옵션문자2 & " ) T group by 배정담당, 대리점명"
        옵션문자2 = 옵션문자2 & " order by 대리점명, 배정담당"

        ' The inner union groups each source by 기사배정담당 and 대리점명, and the outer query adds the two
        ' halves per courier and agency, ordered by 대리점명 then 배정담당. The second inner select has no
        ' aliases, so it takes the first select's names by position and must keep the same column
        ' order. 처리경과1 holds only the Gisa_Call_Fix TimeCheck average and 처리경과2 only the
        ' GisaCall_View plusTime average, since each half puts 0 in the other. 점수 is averaged over
        ' the two half averages, not over calls.
        If Not DataAccess2.ServerRegistry.Database.GetDatatable(옵션문자2, sda_CallHouse, md_tbl_CallHouse) Then Exit Sub
        Me.CourierSourceGrid.DataSource = md_tbl_CallHouse

        If Me.CourierSourceGrid.RowCount > 0 Then
            Me.CourierStatsGrid.RowCount = 0
            Dim x As Integer

            Dim y As Integer
            x = 0
            y = 0
            ' Holds one row more than the query returned. The extra row, at index
            ' CourierSourceGrid.RowCount, is filled as the totals row by 기사통계합계표시.
            Me.CourierStatsGrid.RowCount = Me.CourierSourceGrid.RowCount + 1
            For x = 0 To Me.CourierSourceGrid.RowCount - 1
                For y = 0 To Me.CourierSourceGrid.ColumnCount - 1
                    ' Values are copied by column position, so CourierStatsGrid's leading columns
                    ' receive the query's select-list order. Reordering the select list moves
                    ' values into different designer columns.
                    Me.CourierStatsGrid.Rows(x).Cells(y).Value = Me.CourierSourceGrid.Rows(x).Cells(y).Value
                Next
                ' Example: a courier whose Fix average is 12 and View average is 3 shows 9. A
                ' courier found only in GisaCall_View with average 3 shows -3, because the Fix
                ' side adds up to 0.
                Me.CourierStatsGrid.Rows(x).Cells("처리경과").Value = Me.CourierSourceGrid.Rows(x).Cells("처리경과1").Value - Me.CourierSourceGrid.Rows(x).Cells("처리경과2").Value
            Next

            ' Formats apply to whole columns, so the totals row written later is formatted the
            ' same way.
            Me.CourierStatsGrid.Columns("선불수수료").DefaultCellStyle.Format = "#,##0"
            Me.CourierStatsGrid.Columns("정상금액").DefaultCellStyle.Format = "N0"
            Me.CourierStatsGrid.Columns("B_수수료").DefaultCellStyle.Format = "N0"
            Me.CourierStatsGrid.Columns("심부름금액").DefaultCellStyle.Format = "N0"
            Me.CourierStatsGrid.Columns("기사정산").DefaultCellStyle.Format = "N0"

            Me.CourierStatsGrid.Columns("총건수").Width = 60
            Me.CourierStatsGrid.Columns("정상건수").Width = 60
            Me.CourierStatsGrid.Columns("선불건수").Width = 60
            Me.CourierStatsGrid.Columns("일반배달").Width = 60
            Me.CourierStatsGrid.Columns("퀵심부름").Width = 60
            Me.CourierStatsGrid.Columns("선불수수료").Width = 60
            Me.CourierStatsGrid.Columns("기사통계대리점명").Visible = False

            기사통계합계표시()

        Else
        End If

        Me.CourierStatsGrid.ClearSelection()

    End Sub
    ''' <summary>
    ''' Adds CourierStatsGrid's data rows into the reserved last row and colours the money cells in
    ''' alternating bands. It writes to row CourierSourceGrid.RowCount, so it must run after 기사통계
    ''' has sized the grid to one row more than the source. The local g총건수, g정상건수 and g선불건수 hide the
    ''' class fields of the same names, which stay unchanged.
    ''' </summary>
    Sub 기사통계합계표시()
        Dim n, x, y As Integer
        Dim g총건수, g정상건수, g선불건수 As Long
        Dim g일반배달, g퀵심부름, g선불수수료 As Long
        Dim g정상금액, gBC수수료, g심부름금액 As Long
        Dim g점수, g처리경과 As Long

        g총건수 = 0 : g정상건수 = 0 : g선불건수 = 0
        g일반배달 = 0 : g퀵심부름 = 0 : g선불수수료 = 0
        g정상금액 = 0 : gBC수수료 = 0 : g심부름금액 = 0
        g점수 = 0 : g처리경과 = 0

        Dim xColor As System.Drawing.Color
        Dim yColor As System.Drawing.Color
        xColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        yColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(168, Byte), Integer))
        ' n starts at -1 and flips sign at each band change, so the first band uses xColor and the
        ' next uses yColor.
        n = -1

        Dim 배정담당 As String
        배정담당 = ""
        Dim zColor As System.Drawing.Color
        zColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))

        For x = 0 To Me.CourierSourceGrid.RowCount - 1
            ' Cell values are added through implicit conversion to Long. If a value does not
            ' convert, the error leaves this method, and the caller's Resume Next continues after
            ' the call, skipping the rest of the totals.
            g총건수 = g총건수 + Me.CourierStatsGrid.Rows(x).Cells("총건수").Value
            g정상건수 = g정상건수 + Me.CourierStatsGrid.Rows(x).Cells("정상건수").Value
            g선불건수 = g선불건수 + Me.CourierStatsGrid.Rows(x).Cells("선불건수").Value
            g일반배달 = g일반배달 + Me.CourierStatsGrid.Rows(x).Cells("일반배달").Value
            g퀵심부름 = g퀵심부름 + Me.CourierStatsGrid.Rows(x).Cells("퀵심부름").Value
            g선불수수료 = g선불수수료 + Me.CourierStatsGrid.Rows(x).Cells("선불수수료").Value
            g정상금액 = g정상금액 + Me.CourierStatsGrid.Rows(x).Cells("정상금액").Value
            gBC수수료 = gBC수수료 + Me.CourierStatsGrid.Rows(x).Cells("B_수수료").Value
            g심부름금액 = g심부름금액 + Me.CourierStatsGrid.Rows(x).Cells("심부름금액").Value
            g점수 = 0
            If Me.CourierStatsGrid.Rows(x).Cells("점수").Value Is Nothing Then
                g점수 = 0
            Else
                g점수 = Me.CourierStatsGrid.Rows(x).Cells("점수").Value
            End If

            g처리경과 = g처리경과 + Me.CourierStatsGrid.Rows(x).Cells("처리경과").Value

            ' Rows whose 배정담당 is "계" keep their colours. For all other rows the band flips
            ' whenever column 11 differs from the previous value, so consecutive rows with the
            ' same column-11 value share xColor or yColor.
            If Me.CourierStatsGrid.Rows(x).Cells("배정담당").Value.ToString <> "계" Then
                If Me.CourierStatsGrid.Rows(x).Cells(11).Value.ToString <> 배정담당 Then
                    배정담당 = Me.CourierStatsGrid.Rows(x).Cells(11).Value.ToString
                    n = n * -1
                    If n > 0 Then
                        zColor = xColor
                    Else
                        zColor = yColor
                    End If
                End If

                Me.CourierStatsGrid.Rows(x).Cells("선불수수료").Style.BackColor = zColor
                Me.CourierStatsGrid.Rows(x).Cells("정상금액").Style.BackColor = zColor
                Me.CourierStatsGrid.Rows(x).Cells("B_수수료").Style.BackColor = zColor
                Me.CourierStatsGrid.Rows(x).Cells("심부름금액").Style.BackColor = zColor
                Me.CourierStatsGrid.Rows(x).Cells("기사정산").Style.BackColor = zColor
                Me.CourierStatsGrid.Rows(x).Cells("점수").Style.BackColor = zColor

                Me.CourierStatsGrid.Rows(x).Cells(4).Style.BackColor = zColor
                Me.CourierStatsGrid.Rows(x).Cells(5).Style.BackColor = zColor
            End If

            ' Applied to every data row after the band colours, so 심부름금액 ends up with this fixed
            ' colour instead of the band colour, and 처리경과 is always highlighted.
            Me.CourierStatsGrid.Rows(x).Cells("처리경과").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.CourierStatsGrid.Rows(x).Cells("심부름금액").Style.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))

        Next  'x
        For y = 0 To Me.CourierStatsGrid.ColumnCount - 1
            ' Blanks every cell of the reserved row first, so columns without a total show empty
            ' text.
            Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells(y).Value = ""
        Next

        ' Only the count and amount columns written here get totals. The 처리경과 total is the plain
        ' sum of the per-row differences.
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells(0).Value = "합계"
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("총건수").Value = g총건수
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("정상건수").Value = g정상건수
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("선불건수").Value = g선불건수
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("일반배달").Value = g일반배달
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("퀵심부름").Value = g퀵심부름
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("선불수수료").Value = g선불수수료
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("정상금액").Value = g정상금액
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("B_수수료").Value = gBC수수료
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("처리경과").Value = g처리경과
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("심부름금액").Value = g심부름금액
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells(0).Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("처리경과").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("심부름금액").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("점수").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("정상금액").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("선불수수료").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("B_수수료").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("퀵심부름").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("일반배달").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("선불건수").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("정상건수").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CourierStatsGrid.Rows(Me.CourierSourceGrid.RowCount).Cells("총건수").Style.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))

        ' Widens column 11, the column used above as the band key.
        Me.CourierStatsGrid.Columns(11).Width = 140

    End Sub

    ''' <summary>
    ''' Runs the same full refresh that each date pick triggers.
    ''' </summary>
    Private Sub 통계보기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowStatsButton.Click
        통계내용보기()
    End Sub

    ''' <summary>
    ''' Loads the individual call rows for the range into DateSourceGrid, which 상점통계 then groups by
    ''' store.
    ''' </summary>
    Sub 원본자료읽기_통계일자_20160426()
        ' Any failing statement is skipped. 통계내용보기, the only caller, has already checked that
        ' both date boxes hold dates.
        On Error Resume Next
        Dim vdt시작일자 As Date
        Dim vdt종료일자 As Date
        vdt시작일자 = CType(Me.StartDateBox.Text, Date)
        vdt종료일자 = CType(Me.EndDateBox.Text, Date)

        ' Span in whole days. Above 31, the end is reset to one day after the start and written
        ' back to EndDateBox, which later steps read. Example: dates 40 days apart give the
        ' message and a one-day range, while exactly 31 passes. A start later than the end gives a
        ' negative span and is left unchanged.
        Dim vn일자 As Integer = DateDiff(DateInterval.Day, vdt시작일자, vdt종료일자)

        If vn일자 > 31 Then
            MsgBox("통계 출력기간은 최대 1달로 제한 됩니다.", 16)
            vdt종료일자 = DateAdd("d", 1, vdt시작일자)
            Me.EndDateBox.Text = vdt종료일자
        Else
        End If
        Dim 조회테이블1, 조회테이블2 As String
        Dim 옵션문자 As String
        Dim 조건문자, 월일자첫번째, 월일자마지막 As String

        옵션문자 = ""
        If AppGlobals.GlobalState.AgencyFilterEnabled = True Then
            옵션문자 = " and (콜대리점코드='" & AppGlobals.GlobalState.AgencyCode & "' or 대리점코드='" & AppGlobals.GlobalState.AgencyCode & "')"
        Else
        End If

        월일자첫번째 = vdt시작일자
        월일자마지막 = vdt시작일자
        ' Derives the between bounds the same way as 기사통계 does.
        Call App.Configuration.RecordLoader.BuildSuffixedPair(CStr(vdt시작일자), CStr(vdt종료일자), 월일자첫번째, 월일자마지막)

        조회테이블1 = " from Gisa_Call_Fix "
        조회테이블2 = " from GisaCall_View "
        조건문자 = ""
        조건문자 = 조건문자 & " where (전표종류=00 OR 결과내용NO=31) AND 요금 >= 1 AND (정산 ='" & AppGlobals.GlobalState.DatabaseName & "' OR bc대상 ='" & AppGlobals.GlobalState.DatabaseName & "')"
        조건문자 = 조건문자 & " and 접수시간 between '" & 월일자첫번째 & "' and '" & 월일자마지막 & "'"
        조건문자 = 조건문자 & 옵션문자

        ' Both halves use the same filter: 전표종류 00 or 결과내용NO 31, 요금 at least 1, 정산 or bc대상 equal
        ' to DatabaseName, and within the dates. Union all of Select * needs both sources to
        ' expose the same columns in the same order. plusTime counts days: with no valid 처리결과처리일시
        ' it runs from 접수시간 to now. Otherwise it runs to 처리결과처리일시 from 기사배정시간 when processed_flag
        ' is 1, or from 접수시간. Example: processed three days after receipt with processed_flag 0
        ' gives 3.
        AppGlobals.GlobalState.SqlText = " Select *,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " (case when  isdate(처리결과처리일시)=0 then datediff(day, convert(datetime,접수시간) ,getdate())"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " else (case when processed_flag=1 then datediff(day,convert(datetime,기사배정시간),convert(datetime,처리결과처리일시))"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " else datediff(day,convert(datetime,접수시간),convert(datetime,처리결과처리일시)) end ) end ) as plusTime "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & 조회테이블1 & 조건문자
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " union all"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " Select *,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " (case when  isdate(처리결과처리일시)=0 then datediff(day, convert(datetime,접수시간) ,getdate())"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " else (case when processed_flag=1 then datediff(day,convert(datetime,기사배정시간),convert(datetime,처리결과처리일시))"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " else datediff(day,convert(datetime,접수시간),convert(datetime,처리결과처리일시)) end ) end ) as plusTime "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & 조회테이블2 & 조건문자

        ' If the query fails, the grid keeps its previous DataSource and 상점통계 works from those
        ' rows.
        If Not DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.SqlText, sda_CallGisaFix, md_tbl_CallGisaFix) Then Exit Sub
        Me.DateSourceGrid.DataSource = md_tbl_CallGisaFix
    End Sub
    ''' <summary>
    ''' Computes whole-range totals as a single row, using the same filter and date handling as
    ''' 원본자료읽기, and passes the SQL to 통계읽기 to store them in the class fields. It runs first in each
    ''' refresh, so its range clamp is the one that shows the message and rewrites EndDateBox; the
    ''' later copies then see a one-day span.
    ''' </summary>
    Sub 접수통계집계보기()
        On Error Resume Next
        '=============================================================
        Dim vdt시작일자 As Date
        Dim vdt종료일자 As Date
        vdt시작일자 = CType(Me.StartDateBox.Text, Date)
        vdt종료일자 = CType(Me.EndDateBox.Text, Date)

        Dim vn일자 As Integer = DateDiff(DateInterval.Day, vdt시작일자, vdt종료일자)

        If vn일자 > 31 Then
            MsgBox("통계 출력기간은 최대 1달로 제한 됩니다.", 16)
            vdt종료일자 = DateAdd("d", 1, vdt시작일자)
            Me.EndDateBox.Text = vdt종료일자
        Else
        End If
        Dim 조회테이블1, 조회테이블2 As String
        Dim 옵션문자 As String
        Dim 조건문자 As String
        Dim 월일자첫번째, 월일자마지막 As String

        월일자첫번째 = vdt시작일자
        월일자마지막 = vdt시작일자
        Call App.Configuration.RecordLoader.BuildSuffixedPair(CStr(vdt시작일자), CStr(vdt종료일자), 월일자첫번째, 월일자마지막)

        옵션문자 = ""
        If AppGlobals.GlobalState.AgencyFilterEnabled = True Then
            옵션문자 = " and (콜대리점코드='" & AppGlobals.GlobalState.AgencyCode & "' or 대리점코드='" & AppGlobals.GlobalState.AgencyCode & "')"
        Else
        End If

        조회테이블1 = " from Gisa_Call_Fix "
        조회테이블2 = " from GisaCall_View "
        조건문자 = ""
        조건문자 = 조건문자 & " where (전표종류=00 OR 결과내용NO=31) AND 요금 >= 1 AND (정산 ='" & AppGlobals.GlobalState.DatabaseName & "' OR bc대상 ='" & AppGlobals.GlobalState.DatabaseName & "')"
        조건문자 = 조건문자 & " and 접수시간 between '" & 월일자첫번째 & "' and '" & 월일자마지막 & "'"
        조건문자 = 조건문자 & 옵션문자

        ' 출건수 counts 전표종류 00 rows and 정상건수 counts rows whose 정산 equals DatabaseName. 정상출건수 counts
        ' rows meeting both, and 정산금액 sums 기사수입금 over settled rows. The outer select adds the Fix
        ' and View halves into one row.
        AppGlobals.GlobalState.SqlText = " select sum(선불건수) as 선불건수, sum(총건수) as 총건수, sum(정상건수) as 정상건수, sum(정상출건수) as 정상출건수,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(정상금액) as 정상금액, sum(정산금액) as 정산금액, sum(출건수) as 출건수 from ("
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " select"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(case when isnull(prepayfeeKind,0)=20 then 1 else 0 end ) as 선불건수,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " count(*) as 총건수,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(case when 전표종류=00 then 1 else 0 end ) as 출건수,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(요금) as 총금액,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 1 else 0 end ) as 정상건수, sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' and 전표종류=00 then 1 else 0 end ) as 정상출건수,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 요금 else 0 end ) as 정상금액, sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 기사수입금 else 0 end ) as 정산금액 "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & 조회테이블1 & 조건문자
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " union all"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " select"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(case when isnull(prepayfeeKind,0)=20 then 1 else 0 end ) as 선불건수,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " count(*) as 총건수,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(case when 전표종류=00 then 1 else 0 end ) as 출건수,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(요금) as 총금액,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 1 else 0 end ) as 정상건수, sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' and 전표종류=00 then 1 else 0 end ) as 정상출건수,"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 요금 else 0 end ) as 정상금액, sum(case when 정산 ='" & AppGlobals.GlobalState.DatabaseName & "' then 기사수입금 else 0 end ) as 정산금액 "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & 조회테이블2 & 조건문자
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " ) T"

        Call 통계읽기(AppGlobals.GlobalState.SqlText)

        '  실행 --------------------------------------------------------------------------
        Call 통계결과표시하기()

    End Sub

    Sub 통계결과표시하기()

        Exit Sub

    End Sub
    ''' <summary>
    ''' Reads the result into locals, then copies them to the class fields. Prefixing "" turns a
    ''' DBNull, such as a sum over no rows, into empty text that Val reads as 0.
    ''' </summary>
    Sub 통계읽기(ByVal ssql As String)

        Dim v총건수, v정상건수, v선불건수 As Long
        Dim v정상출건수, v정상금액, v정산금액, v출건수 As Long

        Dim cn As System.Data.SqlClient.SqlConnection
        Dim dr As System.Data.SqlClient.SqlDataReader = Nothing

        cn = New System.Data.SqlClient.SqlConnection

        v선불건수 = 0
        v총건수 = 0
        v정상건수 = 0
        v정상출건수 = 0
        v정상금액 = 0
        v정산금액 = 0
        v출건수 = 0

        ' If GetReader or Read throws, the field assignments are skipped and the fields keep the
        ' previous refresh's values. The reader is closed on both paths.
        Try
            DataAccess2.ServerRegistry.Database.GetReader(cn, ssql, dr)

            Do While dr.Read
                v선불건수 = Val("" & dr("선불건수"))
                v총건수 = Val("" & dr("총건수"))
                v정상건수 = Val("" & dr("정상건수"))
                v정상출건수 = Val("" & dr("정상출건수"))
                v정상금액 = Val("" & dr("정상금액"))
                v정산금액 = Val("" & dr("정산금액"))
                v출건수 = Val("" & dr("출건수"))
                ' Only the first row is kept. An empty result leaves every total at 0.
                Exit Do
            Loop
            g선불건수 = v선불건수
            g총건수 = v총건수
            g정상건수 = v정상건수
            g정상출건수 = v정상출건수
            g정상금액합계 = v정상금액
            g정산금액 = v정산금액
            g출건수 = v출건수

            DataAccess2.ServerRegistry.Database.CloseReader(cn, dr)
        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(cn, dr)
        End Try
    End Sub

    ''' <summary>
    ''' Each date pick immediately reruns the full refresh with all its queries, even while the
    ''' other box still holds its earlier date.
    ''' </summary>
    Private Sub StartDateBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDateBox.Click
        Call DatePicking.DatePickerHelper.PickDateIntoMaskedBox(StartDateBox, "D")
        통계내용보기()
    End Sub

    Private Sub EndDateBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndDateBox.Click
        Call DatePicking.DatePickerHelper.PickDateIntoMaskedBox(EndDateBox, "D")
        통계내용보기()
    End Sub

End Class
End Namespace
