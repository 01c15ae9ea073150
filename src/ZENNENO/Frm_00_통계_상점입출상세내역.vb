' Shows, for one selected branch and date range, slip rows from tIDC_전표 in dbg상점충전내역, a store pick
' list from tfranchise_b and a joined store search grid, and lets the user narrow the slip grid
' with two text boxes and a checkbox list. 충전내역읽어오기 registers Server13, polls tDelivery_touch for
' up to sixteen seconds, loads the slips, and retries on Server01 when no rows come back. Every
' search handler then goes through 상점충전_검색내역_옮기기, which sets a filter on the shared BindingSource.
' 선택된대리점명 must be set before loading, because every query filters on it.
Namespace ZENNENO
Public Class Frm_00_통계_상점입출상세내역
    Dim 로딩후첫선택_대리점명 As String = ""
    Dim 로딩후첫선택_대리점ID As String = ""

    Dim P_dt매입 As DataTable
    Dim P_da매입 As SqlClient.SqlDataAdapter
    Dim P_dt매출 As DataTable
    Dim P_da매출 As SqlClient.SqlDataAdapter
    Dim P_dt계정과목 As DataTable
    Dim P_da계정과목 As SqlClient.SqlDataAdapter
    Dim P_dt거래처 As DataTable
    Dim P_da거래처 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Both fields take the combo box text; apostrophes are doubled whenever the name is put into
    ''' SQL.
    ''' </summary>
    Dim 선택된대리점 As String = ""
    Dim 선택된대리점명 As String = ""

    ''' <summary>
    ''' Shared by the background worker, 충전내역읽어오기 and the filter method; each load clears its Filter
    ''' so earlier searches don't carry over.
    ''' </summary>
    Dim m_BindingSource_상점별거래내역 As New BindingSource()

    ''' <summary>
    ''' Built in 충전내역읽어오기 and reused as-is by the DoWork handler and the Server01 retry, so a load
    ''' must run before the worker starts.
    ''' </summary>
    Dim m_충전내역쿼리 As String = ""
    Dim m_상점D_CODE As String = ""

    Dim m_DataTable_상점입출내역 As DataTable
    Dim m_DataAdapter_상점입출내역 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Holds the number of one-second polls waited before a 'req' marker was seen, 0 when none was
    ''' seen, -1 when the grid came back empty (which triggers the Server01 retry) and -2 when that
    ''' retry also failed.
    ''' </summary>
    Dim m_Cnt_읽기체크 As Integer = 0

    Dim m_상점명검색 As String = ""
    ''' <summary>
    ''' Cleared on every key press in the 적요 box; KeyUp starts a search for keys other than Enter
    ''' only while this is True.
    ''' </summary>
    Dim m_키입력완료 As Boolean = False
    Dim m_Txt_Search As String = ""
    Dim m_적요선택검색 As Boolean = False
    Dim m_적요선택값 As String = ""
    Dim m_적요검색 As String = ""

    Dim m_DataTable_계정과목 As DataTable
    Dim m_DataAdapter_계정과목 As SqlClient.SqlDataAdapter

    Dim m_DataTable_상점검색 As DataTable
    Dim m_DataAdapter_상점검색 As SqlClient.SqlDataAdapter

    Sub New()

        ' 이 메서드는 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    ''' <summary>
    ''' Builds the Server13 connection from globals: the host from ServerSetup with ",1433"
    ''' appended, the password from joined pieces, and the ID and database name as already set.
    ''' </summary>
    Public Sub DBconnection_상점()
        AppGlobals.GlobalState.SERVER_PORT = 1433
        AppGlobals.GlobalState.SERVER_IP = ""
        Dim ip_1 As Object = ServerLauncher.ServerSetup.DatabaseHost()
        Dim ip_2 As Object = ""
        Dim ip_3 As Object = ",1433"
        AppGlobals.GlobalState.SERVER_IP = ip_1 & ip_2 & ip_3
        Dim pw_1 As Object = "<DB_"
        Dim pw_2 As Object = "PASS"
        Dim pw_3 As Object = "WORD"
        Dim pw_4 As Object = ">"
        AppGlobals.GlobalState.DB_PW = pw_1 & pw_2 & pw_3 & pw_4

        ' The port changes to 5606 only when this file exists on the C: drive; otherwise it stays
        ' 1433.
        If System.IO.File.Exists("c:\FenvodexHangle5606.ini") = True Then AppGlobals.GlobalState.SERVER_PORT = 5606

        ' SetServer takes address, password, ID, database name and port in that order, so it must
        ' run after all five globals are set.
        DataAccess2.ServerRegistry.Server13.SetServer(AppGlobals.GlobalState.SERVER_IP, AppGlobals.GlobalState.DB_PW, AppGlobals.GlobalState.DB_ID, AppGlobals.GlobalState.DB_NAME, AppGlobals.GlobalState.SERVER_PORT)
        ServerLauncher.ServerSetup.Configure() ' the database of the settings stands for the server named above

    End Sub
    ''' <summary>
    ''' Repeats the poll-and-load step of 충전내역읽어오기 on a worker thread, without the Server01 retry,
    ''' leaving the result in m_DataTable_상점입출내역 for RunWorkerCompleted to bind.
    ''' </summary>
    Private Sub Back_GW_DB읽기_상점_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Back_GW_DB읽기_상점.DoWork

        Call DBconnection_상점()

        '-----------------------------------------------------

        Dim Query_result As String = ""
        Dim max_count As Integer = 0
        Dim find_req As Boolean
        ' max_count runs 0 through 15, so there are at most sixteen checks about a second apart;
        ' when the returned D_CODE equals "req" the wait count is stored and the loop ends early.
        ' The table is loaded either way.
        Do

            ' This poll accepts kind 'req' or '실행', but only a D_CODE value of "req" ends the
            ' wait.
            AppGlobals.GlobalState.Q_result = "select D_CODE from tDelivery_touch where (kind ='req' Or kind ='실행')"

            Query_result = DataAccess2.ServerRegistry.Server13.GetOneValue(AppGlobals.GlobalState.Q_result)
            If Query_result = "req" Then
                m_Cnt_읽기체크 = max_count
                Exit Do
            End If

            System.Threading.Thread.Sleep(1000)
            System.Windows.Forms.Application.DoEvents()
            max_count = max_count + 1
        Loop While max_count <= 15
        find_req = DataAccess2.ServerRegistry.Server13.GetDatatable(m_충전내역쿼리, m_DataAdapter_상점입출내역, m_DataTable_상점입출내역)
        '-----------------------------------------------------

        If find_req = False Then
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Runs on the UI thread, so binding the table to the grid happens here and not in DoWork; an
    ''' empty result marks the read count -1.
    ''' </summary>
    Private Sub Back_GW_DB읽기_상점_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Back_GW_DB읽기_상점.RunWorkerCompleted

        m_BindingSource_상점별거래내역.DataSource = m_DataTable_상점입출내역
        m_BindingSource_상점별거래내역.Filter = ""

        dbg상점충전내역.DataSource = m_BindingSource_상점별거래내역

        If dbg상점충전내역.RowCount > 0 Then
        Else
            m_Cnt_읽기체크 = -1
        End If
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Builds a filter from the store box, the 적요 box and the checked pick-list codes, then applies
    ''' it to the BindingSource without querying again. The time panel is shown only when the wait
    ''' message isn't already up.
    ''' </summary>
    Sub 상점충전_검색내역_옮기기()
        If p_대기메세지.Visible = True Then
        Else
            P_상점검색_시간.Visible = True
        End If

        System.Windows.Forms.Application.DoEvents()
        dbg상점충전내역.VirtualMode = True

        dbg상점충전내역.SuspendLayout()

        Dim FindStr_Qurey_금액_전화번호 As String = ""
        Dim FindStr_Qurey_금액_전화번호_전체 As String = ""
        ' With all three inputs blank the filter stays empty and every loaded row is shown.
        If txt_상점_상점검색.Text.Trim = "" And txt_상점_적요검색.Text.Trim = "" And m_적요선택검색 = False Then
            FindStr_Qurey_금액_전화번호 = ""
        Else
            If txt_상점_상점검색.Text.Trim <> "" Then
                FindStr_Qurey_금액_전화번호 = "dbg매출처.DataSource.Tables(0).Columns['DataGridViewTextBoxColumn2'] LIKE '*" & txt_상점_상점검색.Text.Trim & "*'"
                FindStr_Qurey_금액_전화번호_전체 = ""
            Else
            End If

            If txt_상점_적요검색.Text.Trim <> "" Then
                ' The joiner variable is always empty here, so each part is appended directly
                ' after the previous one.
                FindStr_Qurey_금액_전화번호 = FindStr_Qurey_금액_전화번호 & FindStr_Qurey_금액_전화번호_전체 & "dbg매입처상세내역.DataSource.Tables(0).Columns['DataGridViewTextBoxColumn2'] LIKE '*" & txt_상점_적요검색.Text.Trim & "*'"
                FindStr_Qurey_금액_전화번호_전체 = ""
            Else
            End If
            '-----------------------------------
            If m_적요선택검색 = True Then
                Dim Serach_sub_전화번호 As String = ""
                Dim Serach_sub_상점명 As String = ""
                ' Column 0 is the checkbox and column 1 holds the D_CODE copied from the original
                ' list; checked codes are joined with nothing between them.
                For i = 0 To DBG_상점_적요선택.RowCount - 1
                    If DBG_상점_적요선택.Rows(i).Cells(0).Value = True Then
                        Serach_sub_전화번호 = Serach_sub_전화번호 & Serach_sub_상점명 & DBG_상점_적요선택.Rows(i).Cells(1).Value.ToString.Trim
                        Serach_sub_상점명 = ""
                    End If
                Next
                If Serach_sub_전화번호 <> "" Then
                    FindStr_Qurey_금액_전화번호 = FindStr_Qurey_금액_전화번호 & FindStr_Qurey_금액_전화번호_전체 & Serach_sub_전화번호
                    FindStr_Qurey_금액_전화번호_전체 = ""
                End If

            Else
            End If

        End If

        ' With no rows there is nothing to format or filter, so layout is resumed and the panel
        ' hidden before leaving.
        If dbg상점충전내역.RowCount = 0 Then
            dbg상점충전내역.ResumeLayout()
            P_상점검색_시간.Visible = False
            Exit Sub
        End If

        ' Columns are formatted by position here, unlike the name-based formatting in 충전내역읽어오기.
        dbg상점충전내역.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dbg상점충전내역.Columns(2).DefaultCellStyle.Format = "yyyy-MM-dd"

        dbg상점충전내역.Columns(4).DefaultCellStyle.Format = "#,##0"
        dbg상점충전내역.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        m_BindingSource_상점별거래내역.Filter = FindStr_Qurey_금액_전화번호
        dbg상점충전내역.DataSource = m_BindingSource_상점별거래내역

        dbg상점충전내역.ResumeLayout()
        dbg상점충전내역.ClearSelection()
        P_상점검색_시간.Visible = False

    End Sub

    Private Sub btn상점충전내역_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn상점충전내역.Click

    End Sub

    ''' <summary>
    ''' On Error Resume Next makes any failing statement fall through to the next, so a bad date, a
    ''' missing column or a failed bind never stops the method.
    ''' </summary>
    Sub 충전내역읽어오기()
        On Error Resume Next
        On Error Resume Next
        Dim StartDate As Date = msk충전시작.Text
        Dim EndDate As Date = msk충전종료.Text

        ' Ranges longer than 366 days are cut to a single day: a 400-day span becomes the start
        ' date through the day after it.
        Dim Days As Integer = DateDiff(DateInterval.Day, StartDate, EndDate)
        If Days > 366 Then
            MsgBox("조회기간이 1년을 초과하므로 검색기간을 조정합니다.", vbCritical)
            EndDate = DateAdd("d", 1, StartDate)
        Else
        End If

        '-----------------------------------------------

        Dim check_query As String
        Dim stdate1 As String = StartDate
        Dim stdate2 As String = StartDate
        ' stdate1 and stdate2 start as the start date's text; the values they hold after this call
        ' are the Tdate bounds used by all three queries below.
        Call App.Configuration.RecordLoader.BuildSuffixedPair(StartDate, EndDate, stdate1, stdate2)

        ' The Server13 poll and load run only when RetryCount is 1; otherwise m_Cnt_읽기체크 keeps its
        ' previous value, and that value alone decides whether the Server01 query below runs.
        If AppSettings.Defaults.RetryCount = 1 Then
            p_대기메세지.Visible = True
            P_상점검색_시간.Visible = False

            dbg상점충전내역.VirtualMode = True

            System.Windows.Forms.Application.DoEvents()
            Dim send_query As String = ""
            send_query = "Select 준비상태 , Tdate ,[D_CODE] ,[D_대리점명] ,DATA5 as [전화번호] ,[DATA2] as [업소명] ,[DATA7] as [업소주소] ,'' as [QR_txt] ,[입고전표] ,'' as [캐리어번호] ,[거래처명] ,[총구매금액] as [총매출금액] ,[KEYS] ,[출고전표] "
            send_query = send_query & " from tIDC_전표"
            ' The LIKE pattern becomes '%%', so this condition keeps any row whose joined columns
            ' are not null.
            send_query = send_query & " where (DATA2 + 총구매금액 + DATA5 + DATA7 +거래처명) like '%"
            send_query = send_query & "%'"
            send_query = send_query & " and D_대리점명 ='" & Replace(선택된대리점명, "'", "''") & "'"
            send_query = send_query & " and tdate >='" & stdate1 & "' and tdate <='" & stdate2 & "'"
            send_query = send_query & " ORDER BY 준비상태 desc, 입고전표+출고전표 desc"
            m_충전내역쿼리 = send_query
            m_Cnt_읽기체크 = 0

            DBconnection_상점()

            Dim Query_result As String = ""
            Dim max_count As Integer = 0
            Dim find_req As Boolean

            Do

                ' Unlike the worker's poll, this one only looks for kind 'req'.
                check_query = "select D_CODE from tDelivery_touch where (kind ='req') "

                Query_result = DataAccess2.ServerRegistry.Server13.GetOneValue(check_query)
                If Query_result = "req" Then
                    m_Cnt_읽기체크 = max_count
                    Exit Do
                End If

                System.Threading.Thread.Sleep(1000)
                System.Windows.Forms.Application.DoEvents()
                max_count = max_count + 1
            Loop While max_count <= 15
            find_req = DataAccess2.ServerRegistry.Server13.GetDatatable(m_충전내역쿼리, m_DataAdapter_상점입출내역, m_DataTable_상점입출내역)

            If find_req = True Then
            End If

            m_BindingSource_상점별거래내역.DataSource = m_DataTable_상점입출내역
            m_BindingSource_상점별거래내역.Filter = ""

            dbg상점충전내역.DataSource = m_BindingSource_상점별거래내역

            ' An empty grid sets -1, which sends the same query to Server01 below.
            If dbg상점충전내역.RowCount > 0 Then
            Else
                m_Cnt_읽기체크 = -1
            End If
            System.Windows.Forms.Application.DoEvents()

            p_대기메세지.Visible = False

        Else
        End If

        ' Runs the same slip query on Server01 and rebinds; the count becomes -2 on failure and 0
        ' on success.
        If m_Cnt_읽기체크 < 0 Then
            If DataAccess2.ServerRegistry.Server01.GetDatatable(m_충전내역쿼리, m_DataAdapter_상점입출내역, m_DataTable_상점입출내역) = False Then
                m_Cnt_읽기체크 = -2
            Else
                m_Cnt_읽기체크 = 0
            End If

            m_BindingSource_상점별거래내역.DataSource = m_DataTable_상점입출내역
            m_BindingSource_상점별거래내역.Filter = ""
            dbg상점충전내역.DataSource = m_BindingSource_상점별거래내역

            System.Windows.Forms.Application.DoEvents()
        Else

        End If

        On Error Resume Next

        ' Column lookups by name throw when the loaded table lacks that column, and the earlier
        ' Resume Next moves on to the next line.
        If dbg상점충전내역.RowCount > 0 Then

            dbg상점충전내역.Columns("날짜").DefaultCellStyle.Format = "yyyy-MM-dd"

            dbg상점충전내역.Columns("입고액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            dbg상점충전내역.Columns("출고액").DefaultCellStyle.Format = "#,##0"

            dbg상점충전내역.Columns("출고액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            dbg상점충전내역.Columns("입고건수").DefaultCellStyle.Format = "#,##0"

            dbg상점충전내역.Columns("입고건수").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Else
        End If

        dbg상점충전내역.ClearSelection()

        Dim send_query_charge As String = ""
        ' Loads the branch's stores from tfranchise_b for the same dates, with a constant '상세내역'
        ' text column, to feed the checkbox pick list.
        send_query_charge = "select D_CODE,'상세내역' as 상세내역,D_ID,업소명,주소,전화번호,최종업데이트 FROM "
        send_query_charge = send_query_charge & " (SELECT * FROM tfranchise_b"
        send_query_charge = send_query_charge & " where D_지사명 ='" & Replace(선택된대리점명, "'", "''") & "'"
        send_query_charge = send_query_charge & " and Tdate >='" & stdate1 & "' and Tdate <='" & stdate2 & "'"
        send_query_charge = send_query_charge & ")a"

        If DataAccess2.ServerRegistry.Server01.GetDatatable(send_query_charge, m_DataAdapter_계정과목, m_DataTable_계정과목) = False Then
        Else
            DBG_상점_적요선택_원본.DataSource = m_DataTable_계정과목
        End If

        ' Copies the loaded list into the unbound pick grid: every row starts unchecked and column
        ' 1 gets the original column 0 (D_CODE). When the load fails, the previous DataSource
        ' stays and its rows are copied again.
        If DBG_상점_적요선택_원본.RowCount > 0 Then

            DBG_상점_적요선택.RowCount = DBG_상점_적요선택_원본.RowCount

            For i = 0 To DBG_상점_적요선택_원본.RowCount - 1
                DBG_상점_적요선택.Rows(i).Cells(0).Value = False
                DBG_상점_적요선택.Rows(i).Cells(1).Value = DBG_상점_적요선택_원본.Rows(i).Cells(0).Value

            Next
        Else
            DBG_상점_적요선택.RowCount = 0
        End If

        '----------------------------------------------------------------------

        Dim sendq As String = ""

        ' Search grid rows are the branch's slips in the date range, left-joined to t_Supply by
        ' matching 전화번호 to Data3.
        sendq = "select	Tdate, KIND , [입고전표]  , [출고전표]  , 업소명 , D_CODE ,  " &
                "[전화번호], [업소주소]   " &
                " FROM"

        sendq = sendq & " (SELECT *  FROM tIDC_전표"
        sendq = sendq & " where D_대리점명 ='" & Replace(선택된대리점명, "'", "''") & "' and Tdate >='" & stdate1 & "' and Tdate <='" & stdate2 & "' ) a "
        sendq = sendq & " left outer join " &
                " dbo.t_Supply As tSupply ON a.전화번호 =  tSupply.Data3"

        sendq = sendq & " ORDER BY a.준비상태 asc,a.입고전표 + a.출고전표 desc"

        sendq = sendq & " ) AS r"

        ' When the load fails, the grid keeps its previous table, so the column formatting below
        ' still finds columns.
        If DataAccess2.ServerRegistry.Server01.GetDatatable(sendq, m_DataAdapter_상점검색, m_DataTable_상점검색) = False Then
        Else
            DBG_상점검색.DataSource = m_DataTable_상점검색
        End If
        '-----------------------------------------------
        DBG_상점검색.ClearSelection()

        DBG_상점검색.Columns("Tdate").DefaultCellStyle.Format = "yyyy-MM-dd"
        DBG_상점검색.Columns("Tdate").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DBG_상점검색.Columns("KIND").Visible = False

        DBG_상점검색.Columns("업소주소").Width = 200
        DBG_상점검색.Columns("전화번호").Width = 70

        System.Windows.Forms.Application.DoEvents()

    End Sub
    '-----------------------------------------------

    Private Sub txt_상점_상점검색_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_상점_상점검색.KeyUp

        ' ProcessKey arrives while an IME is composing, for example partway through typing a
        ' Hangul syllable, so no search starts until the character is complete.
        If e.KeyCode = Keys.ProcessKey Then

            Exit Sub

        End If
        ' Enter always searches. Other keys search only when the text is longer than one
        ' character, the key-complete flag is set and the text differs from the last searched
        ' value.
        If e.KeyCode = Keys.Enter Then

            m_상점명검색 = txt_상점_상점검색.Text.Trim
            Call 상점충전_검색내역_옮기기()

        Else
            If txt_상점_상점검색.Text.Length > 1 Then
                If m_키입력완료 = True Or e.KeyCode = Keys.Enter Then
                    If m_상점명검색 <> txt_상점_상점검색.Text.Trim Then
                        m_상점명검색 = txt_상점_상점검색.Text.Trim

                        상점충전_검색내역_옮기기()

                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Joins the checked codes and reruns the filter only when the joined string differs from the
    ''' last confirmed one; an unchanged selection leaves m_적요선택검색 False.
    ''' </summary>
    Private Sub btn_상점_적요선택_확인_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_상점_적요선택_확인.Click
        P_상점_적요선택.Visible = False

        m_적요선택검색 = False
        Dim FindStr_Qurey As String = ""

        For i = 0 To DBG_상점_적요선택.RowCount - 1
            If DBG_상점_적요선택.Rows(i).Cells(0).Value = True Then
                FindStr_Qurey = FindStr_Qurey & DBG_상점_적요선택.Rows(i).Cells(1).Value.ToString.Trim
            End If
        Next

        If m_적요선택값 <> FindStr_Qurey Then

            m_적요선택값 = FindStr_Qurey
            m_적요선택검색 = True
            상점충전_검색내역_옮기기()
        End If

    End Sub

    ''' <summary>
    ''' Header clicks give index -1 and are ignored; otherwise the first cell of the clicked row is
    ''' put in the store box and the filter reruns.
    ''' </summary>
    Private Sub DBG_상점검색_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DBG_상점검색.CellMouseUp

        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        txt_상점_상점검색.Text = DBG_상점검색.Rows(e.RowIndex).Cells(0).Value.ToString.Trim

        상점충전_검색내역_옮기기()

    End Sub

    Private Sub DBG_상점검색_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_상점검색.CellContentClick

    End Sub

    Private Sub msk충전시작_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles msk충전시작.MaskInputRejected

    End Sub

    Private Sub msk충전시작_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk충전시작.Click
        ' Opens the shared date picker and writes the chosen date into the masked box.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(msk충전시작, "")
    End Sub

    Private Sub msk충전종료_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk충전종료.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(msk충전종료, "")
    End Sub

    Private Sub txt_상점_상점검색_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_상점_상점검색.TextChanged

    End Sub

    Private Sub btn_종료_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_종료.Click

        Close()
    End Sub

    Private Sub txt_상점_적요검색_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_상점_적요검색.KeyUp

        If e.KeyCode = Keys.ProcessKey Then

            Exit Sub

        End If
        If e.KeyCode = Keys.Enter Then
            m_적요검색 = txt_상점_적요검색.Text.Trim
            Call 상점충전_검색내역_옮기기()
        Else
            If txt_상점_적요검색.Text.Length > 1 Then
                If m_키입력완료 = True Or e.KeyCode = Keys.Enter Then
                    If m_적요검색 <> txt_상점_적요검색.Text.Trim Then
                        m_적요검색 = txt_상점_적요검색.Text.Trim
                        Call 상점충전_검색내역_옮기기()

                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each key press stores the current text, clears the completion flag and restarts tim_키입력1초,
    ''' so its interval counts from the most recent key.
    ''' </summary>
    Private Sub txt_상점_적요검색_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_상점_적요검색.KeyDown
        m_Txt_Search = sender.Text
        m_키입력완료 = False
        tim_키입력1초.Stop()

        tim_키입력1초.Start()

    End Sub

    Private Sub txt_상점_적요검색_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_상점_적요검색.TextChanged

    End Sub

    Private Sub Btn_상점적요_선택_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_상점적요_선택.Click
        ' Toggles the pick-list panel; hiding it this way leaves the checks unconfirmed until the
        ' confirm button is pressed.
        If P_상점_적요선택.Visible = True Then
            P_상점_적요선택.Visible = False
        Else
            P_상점_적요선택.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the combo text as both the branch key and the branch name; nothing reloads here, so
    ''' the new branch applies at the next load.
    ''' </summary>
    Private Sub cmb_상점_기본대리점명_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_상점_기본대리점명.SelectedIndexChanged

        Dim New_Star_Date As String = cmb_상점_기본대리점명.Text
        '2016-08-31 기존로딩되어있는 값과 같이 온경우 예외처리,

        If New_Star_Date = 선택된대리점 Then
        Else
            선택된대리점 = New_Star_Date
            선택된대리점명 = New_Star_Date
        End If
    End Sub

    Private Sub btn충전내역보기_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn충전내역보기.Click
        ' The wait cursor and the time panel cover the whole synchronous load, which can block for
        ' up to about sixteen seconds while polling.
        Cursor.Current = Cursors.WaitCursor

        P_상점검색_시간.Visible = True
        충전내역읽어오기()
        P_상점검색_시간.Visible = False

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub Frm_00_통계_상점입출상세내역_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Both date boxes start at the first ten characters of the current timestamp, so the first
        ' load covers a single day.
        Dim current_Date As String = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
        msk충전시작.Text = current_Date
        msk충전종료.Text = current_Date
        선택된대리점명 = AppGlobals.GlobalState.DatabaseName

        ' Only when FailedCount is 1 is the branch combo filled from the admin form's list and
        ' shown; otherwise the branch stays fixed at the database name.
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then
            App.Configuration.RecordLoader.FillComboFromGrid(cmb_상점_기본대리점명, My.Forms.frm_0_0대리점관리자용.업체명())
            cmb_상점_기본대리점명.Text = 선택된대리점명
            P_지사관리자_대리점선택.Visible = True
        Else
            P_지사관리자_대리점선택.Visible = False
        End If
    End Sub
End Class

End Namespace
