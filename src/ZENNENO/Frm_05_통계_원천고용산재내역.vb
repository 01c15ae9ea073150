' Builds a per-person summary of amounts for a date range and a selected branch, shows it in one
' grid, and loads a detail list into a second grid when a summary row is clicked. The branch name
' is held in s_선택대리점명: Load seeds it from the database name and the branch combo can change it.
' The summary query and the detail query both read that field, along with the date boxes and the
' search box. The summary is fetched from Server13 after DBconnection_상점 points that server at its
' address. The detail is fetched from Server01. Each grid can be exported to a timestamped file in
' the application directory.
Imports System.Data.SqlClient

Namespace ZENNENO
Public Class Frm_05_통계_원천고용산재내역

    Dim xDt As System.Data.DataTable
    Dim xad As SqlDataAdapter

    Dim dt_Dgb_리스트 As System.Data.DataTable
    Dim ad_Dgb_리스트 As SqlDataAdapter

    Dim dt_Dgb_리스트2 As System.Data.DataTable
    Dim ad_Dgb_리스트2 As SqlDataAdapter

    Dim dt_합계양식 As System.Data.DataTable
    Dim ad_합계양식 As SqlDataAdapter

    Dim dt_합계양식2 As System.Data.DataTable
    Dim ad_합계양식2 As SqlDataAdapter

    Dim dt_개별정산수식ID As System.Data.DataTable
    Dim ad_개별정산수식ID As SqlDataAdapter

    Dim dt_DBG_월별요양내역 As System.Data.DataTable
    Dim ad_DBG_월별요양내역 As SqlDataAdapter

    Dim dt_DGB_월별원천산재내역 As System.Data.DataTable
    Dim ad_DGB_월별원천산재내역 As SqlDataAdapter

    Dim dt_DGB_월별원천고용내역 As System.Data.DataTable
    Dim ad_DGB_월별원천고용내역 As SqlDataAdapter

    Dim dt_월별합산산재내역 As System.Data.DataTable
    Dim ad_월별합산산재내역 As SqlDataAdapter

    Dim dt_월별합산고용내역 As System.Data.DataTable
    Dim ad_월별합산고용내역 As SqlDataAdapter

    Dim dt_고용산재급액계산 As System.Data.DataTable
    Dim ad_고용산재급액계산 As SqlDataAdapter

    Dim dt_DGB_월별요양내역2 As System.Data.DataTable
    Dim ad_DGB_월별요양내역2 As SqlDataAdapter

    Dim dt_상세리스트 As System.Data.DataTable
    Dim ad_상세리스트 As SqlDataAdapter

    Dim dt_DGB_월별원천산재내역2 As System.Data.DataTable
    Dim ad_DGB_월별원천산재내역2 As SqlDataAdapter

    Dim dt_DGB_월별원천고용내역2 As System.Data.DataTable
    Dim ad_DGB_월별원천고용내역2 As SqlDataAdapter

    Dim sel_DataTable As DataTable
    Dim sel_DataAdapter As SqlDataAdapter

    Dim dt_거래건수_요양수입지급 As System.Data.DataTable
    Dim ad_거래건수_요양수입지급 As SqlDataAdapter

    Dim dt_원천데이터 As System.Data.DataTable
    Dim ad_원천데이터 As SqlDataAdapter

    Dim dt_건강보험정산내역 As System.Data.DataTable
    Dim ad_건강보험정산내역 As SqlDataAdapter

    Dim xDt_dgb As System.Data.DataTable
    Dim xad_dgb As SqlDataAdapter

    Dim dt_임시1 As System.Data.DataTable
    Dim ad_임시1 As SqlDataAdapter

    Dim dt_임시2 As System.Data.DataTable
    Dim ad_임시2 As SqlDataAdapter

    Dim dt_임시3 As System.Data.DataTable
    Dim ad_임시3 As SqlDataAdapter

    Dim dt_임시4 As System.Data.DataTable
    Dim ad_임시4 As SqlDataAdapter

    Dim dt_임시5 As System.Data.DataTable
    Dim ad_임시5 As SqlDataAdapter

    Dim dt_임시6 As System.Data.DataTable
    Dim ad_임시6 As SqlDataAdapter

    Dim dt_임시7 As System.Data.DataTable
    Dim ad_임시7 As SqlDataAdapter

    Dim dt_임시8 As System.Data.DataTable
    Dim ad_임시8 As SqlDataAdapter

    Dim dt_임시9 As System.Data.DataTable
    Dim ad_임시9 As SqlDataAdapter

    Dim dt_임시10 As System.Data.DataTable
    Dim ad_임시10 As SqlDataAdapter

    Dim 실행중인가 As Boolean
    Dim 시작시간 As String
    Dim 끝시간 As String
    Dim lng_묶음개수 As Long
    Dim 전부건수 As Long

    Dim 프로세스중인가 As Boolean = False
    Dim 자료조회가능 As Boolean = True

    Dim UID_통계임시 As Long
    Dim 비교중인가 As String

    ''' <summary>
    ''' Because VB array bounds are upper indexes, 숫자자리수 gets 11 elements (0 to 10), 금액값 gets 24 (0
    ''' to 23), and each array sized by 최대행수 gets 27.
    ''' </summary>
    Const 핸들링열위치 = 10
    Dim 핸들링중인가 As Boolean
    Const 기본열개수 = 9
    Dim 숫자자리수(핸들링열위치) As Integer

    Const 실제값열위치 = 22
    Dim 금액값(실제값열위치 + 1) As Integer

    Const 최대행수 = 26
    Dim 기사ID As Long
    Dim s_컬럼명s(최대행수) As String
    Dim s_기사명s(최대행수) As String
    Dim s_아이디s(최대행수) As String
    Dim 파일중인가 As Boolean = False
    Dim Lng_Pgbar As Long
    Dim 시작번호 As Long
    Dim 끝번호 As Long
    Dim l_통계ID As Long
    Dim 순번 As Long
    Dim lng_핸들링 As Long
    Dim lng_연속핸들링 As Long
    Dim b_i As Integer
    Dim lng_마지막열 As Long
    Dim b_i_전체 As Integer = 0
    Dim 고용산재적용일자 As Date

    ''' <summary>
    ''' 이전 remembers the last combo text so the combo handler reacts only to a real change, and 선택
    ''' is the branch name spliced into both queries.
    ''' </summary>
    Dim s_이전대리점명 As String = ""
    Dim s_선택대리점명 As String = ""
    Dim s_리스트ID As String = ""

    Dim dataview As New BindingSource
    ''' <summary>
    ''' Binding source between the summary table Dt and the summary grid; 자료확인 resets its filter to
    ''' empty so every fetched row shows.
    ''' </summary>
    Dim dataview_s As New BindingSource
    ''' <summary>
    ''' Holds the full summary SQL from the most recent 자료확인 run.
    ''' </summary>
    Dim hrr_query As String = ""
    Dim dxf_query As String = ""
    Dim Dt As System.Data.DataTable
    Dim ad As SqlDataAdapter


    Private Sub Frm_05_통계_원천고용산재내역_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only an application exit call or a Windows shutdown lets the form really close. Any
        ' other close reason is cancelled and the form is hidden, so the instance keeps its grids,
        ' fields and combo contents for the next time it is shown.
        If e.CloseReason = System.Windows.Forms.CloseReason.ApplicationExitCall OrElse e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown Then Return
        Me.Hide()
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Choosing the same branch text again leaves both fields untouched. A new text is copied into
    ''' both, so the next query filters on it.
    ''' </summary>
    Private Sub cmb_상점_기본대리점명_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_상점_기본대리점명.SelectedIndexChanged
        Dim str_대리점명 As String = cmb_상점_기본대리점명.Text
        If str_대리점명 = s_이전대리점명 Then
        Else
            s_이전대리점명 = str_대리점명
            s_선택대리점명 = str_대리점명
        End If
    End Sub

    Private Sub Frm_05_통계_원천고용산재내역_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' With On Error Resume Next, any failure while filling the combo or setting defaults skips
        ' to the next statement, so the form still opens.
        On Error Resume Next
        ' Defaults the branch to the global database name; this value stands when the selection
        ' panel stays hidden.
        s_선택대리점명 = AppGlobals.GlobalState.DatabaseName
        ' When this count equals 1, the combo is filled from the rows of the branch grid on
        ' frm_0_0대리점관리자용, preset to the default branch, and the selection panel is shown.
        ' Otherwise the panel is hidden.
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then
            App.Configuration.RecordLoader.FillComboFromGrid(cmb_상점_기본대리점명, My.Forms.frm_0_0대리점관리자용.dbg_대리점목록)
            cmb_상점_기본대리점명.Text = s_선택대리점명
            P_지사관리자_대리점선택.Visible = True
        Else
            P_지사관리자_대리점선택.Visible = False
        End If

        프로세스중인가 = False
        Dim Str_now As String
        ' Both date boxes start at today's date in yyyy-MM-dd form.
        Dim Str_begin As String = Format(Now(), "yyyy-MM-dd")
        msk시작일자.Text = Str_begin
        msk종료일자.Text = Str_begin

        Str_now = Format(Now(), StringTable.StringTable.GetResourceString(220982))
        ''1년만 입력가능하게 하지요
        CMB정산내역년월.Items.Clear()
        ' i runs from 0 to 12, which gives 13 entries, newest first. Entry i is Str_now shifted by
        ' -i using the interval from the resource string, then formatted as yyyy-MM.
        For i As Integer = 0 To 12
            Dim str_81 As String = Format(DateAdd(StringTable.StringTable.GetResourceString(221000), (0 - i), Str_now), "yyyy-MM")
            CMB정산내역년월.Items.Add(str_81)
        Next
        프로세스중인가 = True
    End Sub

    ''' <summary>
    ''' Fetches the summary rows, fills a derived column row by row, then sets the column formats
    ''' and widths. Errors anywhere are skipped line by line because of On Error Resume Next.
    ''' </summary>
    Public Sub 자료확인()
        On Error Resume Next
        On Error Resume Next

        Dim dt_시작일 As Date = CDate(msk시작일자.Text)
        Dim dt_종료일 As Date = CDate(msk종료일자.Text)
        Dim str_시작일 As String = CStr(dt_시작일)
        Dim str_종료일 As String = CStr(dt_시작일)

        ' The last two arguments are the variables that are later spliced into the date clause of
        ' the query.
        App.Configuration.RecordLoader.BuildSuffixedPair(CStr(dt_시작일), CStr(dt_종료일), str_시작일, str_종료일)

        ' The whole query and display run only when RetryCount equals 1. For any other value the
        ' method does nothing.
        If AppSettings.Defaults.RetryCount = 1 Then
            ' The wait panel is shown and DoEvents lets it paint before the blocking query starts.
            p_대기메세지.Visible = True
            dbg_원천고용산재합산.VirtualMode = True
            Application.DoEvents()

            Dim str_sql As String = ""
            str_sql = StringTable.StringTable.GetResourceString(221024)
            str_sql &= StringTable.StringTable.GetResourceString(221070)
            str_sql &= StringTable.StringTable.GetResourceString(221222)
            str_sql &= StringTable.StringTable.GetResourceString(221258)
            str_sql &= StringTable.StringTable.GetResourceString(221496)
            str_sql &= StringTable.StringTable.GetResourceString(221734)
            str_sql &= StringTable.StringTable.GetResourceString(221972)

            Dim i, int_합계금액, int_부분합계, int_차액, int_기준금액 As Integer

            ' Single quotes in the branch name and search text are doubled so each value stays
            ' inside its SQL string literal. The search clause is added only when the box is not
            ' empty, and the trimmed text is used.
            str_sql = str_sql & StringTable.StringTable.GetResourceString(222040) & str_시작일 & StringTable.StringTable.GetResourceString(222086) & str_종료일 & StringTable.StringTable.GetResourceString(222106)
            str_sql = str_sql & StringTable.StringTable.GetResourceString(222116) & Replace(s_선택대리점명, "'", "''") & StringTable.StringTable.GetResourceString(222148)
            If txt_기사검색하기.Text <> "" Then
                str_sql = str_sql & StringTable.StringTable.GetResourceString(222156) & Replace(txt_기사검색하기.Text.Trim(), "'", "''") & StringTable.StringTable.GetResourceString(222194)
            End If
            str_sql &= StringTable.StringTable.GetResourceString(222204)
            str_sql &= StringTable.StringTable.GetResourceString(222240)

            hrr_query = str_sql
            ' Must run before the fetch, because it points Server13 at the address and catalog the
            ' query runs against.
            DBconnection_상점()
            ' Both branches are empty, so the grid is bound to Dt whether or not the fill reports
            ' success.
            If Not DataAccess2.ServerRegistry.Server13.GetDatatable(hrr_query, ad, Dt) Then
            Else
            End If

            dataview_s.DataSource = Dt
            dataview_s.Filter = ""
            dbg_원천고용산재합산.DataSource = dataview_s
            Application.DoEvents()

            If dbg_원천고용산재합산.RowCount > 0 Then
                ' Column 1 holds the row total, and the three named columns are added into a
                ' partial sum. The target column gets Int(base / 0.033). For example, a base of
                ' 3300 gives 3300 / 0.033 = 100000, and Int removes any fraction. If a cell cannot
                ' be converted, the error is skipped and that statement's variable keeps the
                ' previous row's value.
                For i = 0 To dbg_원천고용산재합산.RowCount - 1
                    int_합계금액 = CInt(dbg_원천고용산재합산.Rows(i).Cells(1).Value)
                    int_부분합계 = CInt(dbg_원천고용산재합산.Rows(i).Cells(StringTable.StringTable.GetResourceString(222276)).Value + dbg_원천고용산재합산.Rows(i).Cells(StringTable.StringTable.GetResourceString(222288)).Value + dbg_원천고용산재합산.Rows(i).Cells(StringTable.StringTable.GetResourceString(222300)).Value)
                    int_기준금액 = CInt(dbg_원천고용산재합산.Rows(i).Cells(StringTable.StringTable.GetResourceString(222312)).Value)
                    int_차액 = int_합계금액 - int_부분합계
                    dbg_원천고용산재합산.Rows(i).Cells(StringTable.StringTable.GetResourceString(222324)).Value = Format(Int(int_기준금액 / 0.033), StringTable.StringTable.GetResourceString(222336))
                Next
            End If
            p_대기메세지.Visible = False

            ' Formats go by column position, so they depend on the column order the query returns.
            ' Column 1 gets a format but no fixed width.
            dbg_원천고용산재합산.Columns(1).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(222362)
            dbg_원천고용산재합산.Columns(2).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(222396)
            dbg_원천고용산재합산.Columns(3).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(222430)
            dbg_원천고용산재합산.Columns(4).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(222464)
            dbg_원천고용산재합산.Columns(5).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(222498)
            dbg_원천고용산재합산.Columns(6).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(222532)
            dbg_원천고용산재합산.Columns(7).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(222566)
            dbg_원천고용산재합산.Columns(8).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(222600)

            dbg_원천고용산재합산.Columns(0).Width = 200
            dbg_원천고용산재합산.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dbg_원천고용산재합산.Columns(2).Width = 80
            dbg_원천고용산재합산.Columns(3).Width = 80
            dbg_원천고용산재합산.Columns(4).Width = 80
            dbg_원천고용산재합산.Columns(5).Width = 80
            dbg_원천고용산재합산.Columns(6).Width = 80
            dbg_원천고용산재합산.Columns(7).Width = 80
            dbg_원천고용산재합산.Columns(8).Width = 80

            dbg_원천고용산재합산.ClearSelection()
            dbg_원천고용산재합산.ResumeLayout()
            Me.Cursor = Cursors.Default
        Else

        End If
    End Sub

    ''' <summary>
    ''' Resets the port to 1433, then joins three resource parts into the server address and four
    ''' into the catalog. The port becomes 5606 when the file at the resource path exists. Server13
    ''' then receives these values with the global user id and password. This writes the same global
    ''' fields as DBconnection_원천, so whichever runs last leaves its values there.
    ''' </summary>
    Public Sub DBconnection_상점()
        AppGlobals.GlobalState.ServerPort = 1433
        AppGlobals.GlobalState.ServerAddress = ""

        Dim obj_주소1 As Object = StringTable.StringTable.GetResourceString(222634)
        Dim obj_주소2 As Object = StringTable.StringTable.GetResourceString(222642)
        Dim obj_주소3 As Object = StringTable.StringTable.GetResourceString(222650)
        AppGlobals.GlobalState.ServerAddress = CStr(obj_주소1 & obj_주소2 & obj_주소3)

        Dim obj_이름1 As Object = StringTable.StringTable.GetResourceString(222660)
        Dim obj_이름2 As Object = StringTable.StringTable.GetResourceString(222672)
        Dim obj_이름3 As Object = StringTable.StringTable.GetResourceString(222688)
        Dim obj_이름4 As Object = StringTable.StringTable.GetResourceString(222702)
        AppGlobals.GlobalState.CatalogName = CStr(obj_이름1 & obj_이름2 & obj_이름3 & obj_이름4)

        If System.IO.File.Exists(StringTable.StringTable.GetResourceString(222712)) Then AppGlobals.GlobalState.ServerPort = 5606
        DataAccess2.ServerRegistry.Server13.SetServer(AppGlobals.GlobalState.ServerAddress, AppGlobals.GlobalState.CatalogName, AppGlobals.GlobalState.UserId, AppGlobals.GlobalState.UserPassword, AppGlobals.GlobalState.ServerPort)
        ServerLauncher.ServerSetup.Configure() ' the database of the settings stands for the server named above
    End Sub

    ''' <summary>
    ''' Fills the detail grid for the current date range and branch. s_기사명 narrows the rows only
    ''' when the search box is empty.
    ''' </summary>
    Public Sub 상세리스트(ByVal s_기사명 As String)
        ' Turns on the grid's hidden property before binding, so the property is in effect when
        ' the rows load.
        dbg_그리드확장(dbg_원천고용산재리스트)

        Me.Cursor = Cursors.WaitCursor

        Dim dt_시작일 As Date
        Dim dt_종료일 As Date
        Dim str_sql As String
        Dim str_시작일 As String
        Dim str_종료일 As String

        Dim str_now As String = Format(Now(), "yyyy-MM-dd")
        dt_시작일 = CDate(msk시작일자.Text)
        dt_종료일 = CDate(msk종료일자.Text)

        str_시작일 = CStr(dt_시작일)
        ' Appending 23:59:59 to the end date makes rows stamped at any time on the last day fall
        ' inside the range.
        str_종료일 = CStr(dt_종료일) & " 23:59:59"

        str_sql = ""
        str_sql &= StringTable.StringTable.GetResourceString(222778)
        str_sql = StringTable.StringTable.GetResourceString(222784)
        str_sql &= StringTable.StringTable.GetResourceString(222830)
        str_sql &= StringTable.StringTable.GetResourceString(222924)
        str_sql &= StringTable.StringTable.GetResourceString(223162)
        str_sql &= StringTable.StringTable.GetResourceString(223400)
        str_sql &= StringTable.StringTable.GetResourceString(223638)
        str_sql = str_sql & StringTable.StringTable.GetResourceString(223706) & str_시작일 & StringTable.StringTable.GetResourceString(223752) & str_종료일 & StringTable.StringTable.GetResourceString(223772)
        str_sql = str_sql & StringTable.StringTable.GetResourceString(223864) & Replace(s_선택대리점명, "'", "''") & StringTable.StringTable.GetResourceString(223896)

        ' Search box text takes priority over the clicked name. A name that is blank after
        ' trimming adds no person filter, so the query covers the whole branch.
        If txt_기사검색하기.Text <> "" Then
            str_sql = str_sql & StringTable.StringTable.GetResourceString(223904) & Replace(txt_기사검색하기.Text.Trim(), "'", "''") & StringTable.StringTable.GetResourceString(223942)
        ElseIf s_기사명.Trim() <> "" Then
            str_sql = str_sql & StringTable.StringTable.GetResourceString(223952) & Replace(s_기사명, "'", "''") & StringTable.StringTable.GetResourceString(223984)
        End If
        str_sql &= StringTable.StringTable.GetResourceString(223992)
        str_sql &= StringTable.StringTable.GetResourceString(224100)

        ' The grid is rebound only when the fill succeeds. Otherwise it keeps its previous source,
        ' and the formatting below still runs on it.
        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(str_sql, ad_상세리스트, dt_상세리스트) Then

        Else
            dbg_원천고용산재리스트.DataSource = dt_상세리스트
        End If

        ' Columns 1 and 2 are right-aligned and, along with column 0, given fixed widths. Columns
        ' 1 to 7 take formats by position.
        dbg_원천고용산재리스트.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbg_원천고용산재리스트.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dbg_원천고용산재리스트.Columns(1).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(224208)
        dbg_원천고용산재리스트.Columns(2).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(224242)
        dbg_원천고용산재리스트.Columns(3).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(224276)
        dbg_원천고용산재리스트.Columns(4).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(224310)
        dbg_원천고용산재리스트.Columns(5).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(224344)
        dbg_원천고용산재리스트.Columns(6).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(224378)
        dbg_원천고용산재리스트.Columns(7).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(224412)

        dbg_원천고용산재리스트.Columns(0).Width = 120
        dbg_원천고용산재리스트.Columns(1).Width = 70
        dbg_원천고용산재리스트.Columns(2).Width = 70

        dbg_원천고용산재리스트.ClearSelection()
        dbg_원천고용산재리스트.ResumeLayout()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same assembly steps as DBconnection_상점, but with its own resource parts, and it configures
    ''' Server12 instead of Server13.
    ''' </summary>
    Public Sub DBconnection_원천()
        AppGlobals.GlobalState.ServerPort = 1433
        AppGlobals.GlobalState.ServerAddress = ""

        Dim obj_주소1 As Object = StringTable.StringTable.GetResourceString(224446)
        Dim obj_주소2 As Object = StringTable.StringTable.GetResourceString(224454)
        Dim obj_주소3 As Object = StringTable.StringTable.GetResourceString(224462)
        AppGlobals.GlobalState.ServerAddress = CStr(obj_주소1 & obj_주소2 & obj_주소3)

        Dim obj_이름1 As Object = StringTable.StringTable.GetResourceString(224472)
        Dim obj_이름2 As Object = StringTable.StringTable.GetResourceString(224484)
        Dim obj_이름3 As Object = StringTable.StringTable.GetResourceString(224500)
        Dim obj_이름4 As Object = StringTable.StringTable.GetResourceString(224514)
        AppGlobals.GlobalState.CatalogName = CStr(obj_이름1 & obj_이름2 & obj_이름3 & obj_이름4)

        If System.IO.File.Exists(StringTable.StringTable.GetResourceString(224524)) Then AppGlobals.GlobalState.ServerPort = 5606
        DataAccess2.ServerRegistry.Server12.SetServer(AppGlobals.GlobalState.ServerAddress, AppGlobals.GlobalState.CatalogName, AppGlobals.GlobalState.UserId, AppGlobals.GlobalState.UserPassword, AppGlobals.GlobalState.ServerPort)
        ServerLauncher.ServerSetup.Configure() ' the database of the settings stands for the server named above
    End Sub


    Private Sub msk종료일자_Click(sender As Object, e As EventArgs) Handles msk종료일자.Click
        ' Opens the date picker helper, which writes the chosen date into the end-date box; the
        ' resource string is passed through as its second argument.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(msk종료일자, StringTable.StringTable.GetResourceString(224544))
    End Sub


    Private Sub msk시작일자_Click(sender As Object, e As EventArgs) Handles msk시작일자.Click
        ' Same picker call for the start-date box, with its own resource string.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(msk시작일자, StringTable.StringTable.GetResourceString(224556))
    End Sub

    Public Sub 감시상태변경()

    End Sub

    ''' <summary>
    ''' Re-runs the summary with the current dates, branch and search text.
    ''' </summary>
    Private Sub Btn_통계확인_Click(sender As Object, e As EventArgs) Handles Btn_통계확인.Click
        자료확인()
    End Sub

    Private Sub btn종료_Click(sender As Object, e As EventArgs) Handles btn종료.Click
        ' Hides the form, so the instance stays alive just as it does when the user closes the
        ' window.
        Me.Hide()
    End Sub

    Private Sub btn엑셀_Click(sender As Object, e As EventArgs) Handles btn엑셀.Click
        ' The file name is the application directory, a resource prefix, the current time
        ' formatted by a resource pattern, and a resource suffix, so each export gets its own
        ' timestamped name.
        ScriptTools.Helpers.ExportGrid(dbg_원천고용산재리스트, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(224568) _
                                       & Format(Now(), StringTable.StringTable.GetResourceString(224586)) & StringTable.StringTable.GetResourceString(224610), True)
    End Sub

    Private Sub msk시작일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk시작일자.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Uses reflection to find a non-public instance property whose name comes from a resource
    ''' string, and sets it to True. If no such property exists, GetProperty returns Nothing and
    ''' SetValue throws.
    ''' </summary>
    Private Sub dbg_그리드확장(ByVal dgv As DataGridView)
        Dim dgvType As Type = dgv.GetType()
        Dim pi As System.Reflection.PropertyInfo = dgvType.GetProperty(StringTable.StringTable.GetResourceString(224622), System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        pi.SetValue(dgv, True, Nothing)
    End Sub

    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub dbg_원천고용산재합산_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_원천고용산재합산.CellContentClick

    End Sub

    Private Sub dbg_원천고용산재합산_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_원천고용산재합산.CellMouseUp
        ' Header clicks give a row or column index of -1 and are ignored. Any data cell loads the
        ' detail for the name in that row's named column, trimmed.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
        Else
            Dim str_기사명 As String = dbg_원천고용산재합산.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(224654)).Value.ToString().Trim()
            상세리스트(str_기사명)
        End If
    End Sub

    Private Sub btn_합계리스트_Click(sender As Object, e As EventArgs) Handles btn_합계리스트.Click
        ' Exports the summary grid, using the same naming pattern as the detail export but with
        ' its own resource strings.
        ScriptTools.Helpers.ExportGrid(dbg_원천고용산재합산, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(224664) _
                                       & Format(Now(), StringTable.StringTable.GetResourceString(224682)) & StringTable.StringTable.GetResourceString(224706), True)
    End Sub

End Class

End Namespace
