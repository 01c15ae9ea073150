' Loads agencies, stores and drivers for a distributor and filters them in the form's grids. On
' load the form checks an order-control row, fills the date, amount and balance fields, resolves
' the distributor's name and code into _distributorName and _distributorCode, and then loads the
' agencies that match either one. It does these steps in that order because the agency query needs
' both fields. The per-agency loaders fill tables from Tb_Partner_Info and Tb_Driver_Info and
' attach them to BindingSources. The search-box handlers then filter those BindingSources in
' memory without querying again. Values placed inside quoted SQL literals go through SqlQuote.
Namespace ZENNENO
Partial Public Class Frm_01_가상계좌_대리점_상점_기사충전하기
    Inherits Form

    Private Shared Function SqlQuote(value As Object) As String
        ' Prefixing "" turns a Nothing argument into an empty string. Each single quote is doubled
        ' so the text stays inside one SQL literal: O'Neil becomes O''Neil.
        Return CStr("" & value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds one UPDATE statement for Tb_Member_list whose 미처리금액 comes from the agency's
    ''' Tb_Deposit_PAY_ALL rows. The agency name is spliced into three places, each through
    ''' SqlQuote. S_확인코드 is used only to label the error message.
    ''' </summary>
    Public Sub 실시간_미처리금액계산_20240305(S_대리점명, S_확인코드)
        Dim SQL As String = ""
        SQL = SQL & vbCrLf & "  Update Tb_Member_list "
        SQL = SQL & vbCrLf & "   Set 미처리금액 = Cast(Isnull((   Sum(일별_잔여액)   ) ,0) as Numeric) "
        SQL = SQL & vbCrLf & "    FROM (  SELECT Max(S_D1_order) As D2_order, Min( S_D시작_결제일 ) AS C_D시작, Max(S_D3_TalmeTra_pgs_Date) AS A_FLcres_Date "
        SQL = SQL & vbCrLf & "             From Tb_Deposit_PAY_ALL where S_대리점명='" & SqlQuote(S_대리점명) & "'  "
        SQL = SQL & vbCrLf & "        ) as F "
        SQL = SQL & vbCrLf & "   INNER JOIN ( "
        ' 일별_잔여액 is the deposit total Deposit_Amt_T less the summed TalmeTra_res_Amt, with Isnull
        ' turning a missing sum into 0.
        SQL = SQL & vbCrLf & "         SELECT Cast(sum(D.Deposit_Amt_T - Isnull((   Sum(D.TalmeTra_res_Amt)   ) ,0) as Numeric) AS 일별_잔여액 , A.S_D1_order,  A.S_기사명, A.S_지사명, A.S_지점명, A.S_총판명, A.S_대리점명 "
        SQL = SQL & vbCrLf & "         , A.D_입금일자, A.D_입금요청일자, A.D_지사_입금확인일자, A.D_완료일자, A.S_입금은행, A.S_입금계좌, A.S_입금자명, A.S_접수_사업자종류 "
        SQL = SQL & vbCrLf & "         , A.S_의뢰_사업자번호, A.S_의뢰_사업자명, A.Deposit_Amt_A, A.Deposit_Amt_CR_D, A.Deposit_Amt_R_I "
        SQL = SQL & vbCrLf & "         , A.Deposit_Amt_Comm, A.Deposit_Amt_Ext, A.Deposit_Amt_Add, A.Deposit_Amt_T, A.S_D시작_결제일, A.S_D1_order, A.S_D3_TalmeTra_pgs_Date "
        SQL = SQL & vbCrLf & "         , A.S_확인"
        SQL = SQL & vbCrLf & "         ,0 As Select_OK "
        SQL = SQL & vbCrLf & "         , 0 As D_SUM1_Amt "
        SQL = SQL & vbCrLf & "         ,Max(A.S_에스크로사용여부) AS S_에스크로사용여부, Max(총판금액) AS 총판금액 , Max(대리점금액) AS 대리점금액 , Max(사업소득자여부) AS 사업소득자여부 , Max(프리랜서금액) AS 프리랜서금액 , Max(원천징수금액) AS 원천징수금액 , Max(부가세금액) AS 부가세금액 , 0 AS 부가세_처리금액 , Max(수수료금액) AS 수수료금액, Max(대리점요율) AS 대리점요율 "
        SQL = SQL & vbCrLf & "        From Tb_Deposit_PAY_ALL As D, ( "
        SQL = SQL & vbCrLf & "                SELECT Max(S_D1_order) As D2_order, Min( S_D시작_결제일 ) AS C_D시작, Max(S_D3_TalmeTra_pgs_Date) AS A_FLcres_Date "
        SQL = SQL & vbCrLf & "                       , Max(S_기사명) AS S_기사명"
        SQL = SQL & vbCrLf & "                       , Max(S_확인코드) As S_확인코드 "
        SQL = SQL & vbCrLf & "                       , Max(지사명) AS S_지사명 "
        SQL = SQL & vbCrLf & "                       , Max(지점명) AS S_지점명 "
        SQL = SQL & vbCrLf & "                       , S_총판명 AS S_총판명 "
        SQL = SQL & vbCrLf & "                       , S_대리점명 AS S_대리점명 "
        SQL = SQL & vbCrLf & "                       , Max(D_입금일자) AS D_입금일자 "
        SQL = SQL & vbCrLf & "                       , Max(D_입금요청일자) AS D_입금요청일자 "
        SQL = SQL & vbCrLf & "                       , Max(D_지사_입금확인일자) AS D_지사_입금확인일자 "
        SQL = SQL & vbCrLf & "                       , Max(D_완료_일자) AS D_완료일자 "
        SQL = SQL & vbCrLf & "                       , Max(S_입금은행) as S_입금은행 "
        SQL = SQL & vbCrLf & "                       , Max(S_입금계좌) as S_입금계좌 "
        SQL = SQL & vbCrLf & "                       , Max(S_입금자명) as S_입금자명 "
        SQL = SQL & vbCrLf & "                       , Max(S_접수_사업자종류) as S_접수_사업자종류 "
        SQL = SQL & vbCrLf & "                       , Max(S_의뢰_사업자번호) as S_의뢰_사업자번호 "
        SQL = SQL & vbCrLf & "                       , Max(S_의뢰_사업자명) as S_의뢰_사업자명 "
        SQL = SQL & vbCrLf & "                       , Max(Deposit_Amt_A) as Deposit_Amt_A "
        SQL = SQL & vbCrLf & "                       , Max(Deposit_Amt_CR_D) as Deposit_Amt_CR_D "
        SQL = SQL & vbCrLf & "                       , Max(Deposit_Amt_R_I) as Deposit_Amt_R_I "
        SQL = SQL & vbCrLf & "                       , Max(Deposit_Amt_Comm) as Deposit_Amt_Comm "
        SQL = SQL & vbCrLf & "                       , Max(Deposit_Amt_Ext) as Deposit_Amt_Ext "
        SQL = SQL & vbCrLf & "                       , Max(Deposit_Amt_Add) as Deposit_Amt_Add "
        SQL = SQL & vbCrLf & "                       , Max(Deposit_Amt_T) as Deposit_Amt_T "
        SQL = SQL & vbCrLf & "                       , '' As S_확인 "
        SQL = SQL & vbCrLf & "                       , Max(S_에스크로사용) AS S_에스크로사용여부 "
        SQL = SQL & vbCrLf & "                       , Max(총판금액) AS 총판금액 "
        SQL = SQL & vbCrLf & "                       , Max(대리점금액) AS 대리점금액 "
        SQL = SQL & vbCrLf & "                       , Max(사업소득자여부) AS 사업소득자여부 "
        SQL = SQL & vbCrLf & "                       , Max(프리랜서금액) AS 프리랜서금액 "
        SQL = SQL & vbCrLf & "                       , Max(원천징수금액) AS 원천징수금액 "
        SQL = SQL & vbCrLf & "                       , Max(부가세금액) AS 부가세금액 "
        SQL = SQL & vbCrLf & "                       , Max(수수료금액) AS 수수료금액 "
        SQL = SQL & vbCrLf & "                       , Max(대리점요율) AS 대리점요율 "
        SQL = SQL & vbCrLf & "                From Tb_Deposit_PAY_ALL where S_대리점명='" & SqlQuote(S_대리점명) & "'  "
        SQL = SQL & vbCrLf & "                       Group by S_총판명 , S_대리점명 , S_확인 "
        SQL = SQL & vbCrLf & "           ) As A  "
        SQL = SQL & vbCrLf & "           WHERE D.S_대리점명='" & SqlQuote(S_대리점명) & "'   "
        SQL = SQL & vbCrLf & "           AND D.S_대리점명=A.S_대리점명"
        SQL = SQL & vbCrLf & "           AND Max(S_D1_order)=Max(A.D2_order)"
        SQL = SQL & vbCrLf & "           AND Min( S_D시작_결제일 )=Max(A.C_D시작)"
        SQL = SQL & vbCrLf & "           AND Max(S_D3_TalmeTra_pgs_Date)=Max(A.A_FLcres_Date)"
        SQL = SQL & vbCrLf & "           AND A.S_총판명=S_총판명"
        ' Only rows with an empty completion date count. Their S_확인 must be one of the listed
        ' states or empty.
        SQL = SQL & vbCrLf & "           AND D_완료_일자='' "
        SQL = SQL & vbCrLf & "           AND ( D.S_확인='Ok' OR D.S_확인='Not' OR D.S_확인='Chasan' OR D.S_확인='CR_D' OR D.S_확인='') "
        SQL = SQL & vbCrLf & "           Group by S_총판명 , S_대리점명 , S_확인 "
        SQL = SQL & vbCrLf & "        GROUP BY F.S_대리점명   )  AS M  "

        ' ExecuteSQL returning -1 is treated as failure. Any other value, including 0 affected
        ' rows, counts as success and shows nothing.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(SQL) <> -1 Then
        Else
            MsgBox(S_확인코드 & ": 실시간_미처리금액계산변경오류", vbCritical)
        End If
    End Sub


    Public Sub 가상계좌_상점기사_읽어오기()


    End Sub

    Private Sub OnAgencyKeyUp(sender As Object, e As KeyEventArgs)
        ' Keys.ProcessKey is what the key events report while an IME, such as Korean input, is
        ' still composing. Those events are ignored so half-composed text does not trigger a
        ' reload.
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.ProcessKey Then
            Exit Sub
        End If
        ' The box's current text becomes _agencyFilter before DBG명단에_자료넣기 runs, so the list reads
        ' the new value.
        _agencyFilter = SearchTextBox().Text
        DBG명단에_자료넣기()
    End Sub

    Public Sub DBG명단에_자료넣기()


    End Sub

    Private Sub OnClearAgencyClick(sender As Object, e As EventArgs)
        SearchTextBox().Text = ""

        ' Setting Text in code raises no KeyUp, so OnAgencyKeyUp would not reset the filter. It is
        ' cleared here by hand before the list is refilled.
        _agencyFilter = ""
        DBG명단에_자료넣기()

    End Sub

    Private Sub OnPanelResize(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles Me.Load

        ' When WindowWidth equals 1, both the order-control check and the background colour below
        ' are skipped.
        If AppSettings.Defaults.WindowWidth = 1 Then
        Else
            Dim SQL As String = ""
            Dim DR_gs As SqlClient.SqlDataReader = Nothing
            Dim SCon_gs As New SqlClient.SqlConnection
            Dim KD_V As Integer
            SQL = vbCrLf & "Select * from Tb_Order_Control "
            ' Reads the Tb_Order_Control row for the logged-in distributor whose S_계좌번호 is empty.
            ' Only the first row's S_입금 is used.
            SQL = SQL & vbCrLf & " Where S_총판명 = '" & SqlQuote(AppGlobals.GlobalState.LoginDistributorName) & "'  AND S_계좌번호='' "
            KD_V = 0

            On Error Resume Next
            Call DataAccess2.ServerRegistry.Database.GetReader(SCon_gs, SQL, DR_gs)
            If DR_gs.Read Then
                ' Val yields 0 for empty or non-numeric text, so only a stored 1 closes the form.
                KD_V = Val("" & DR_gs("S_입금") & "")
            Else
            End If
            Call DataAccess2.ServerRegistry.Database.CloseReader(SCon_gs, DR_gs)
            If KD_V = 1 Then
                ' Close does not return from this handler, so the setup below still runs after it.
                Me.Close()
            End If
            Me.BackColor = Color.FromArgb(210, 255, 210)

        End If

        Dim str_Date As String
        Dim Str_month As String
        Dim String1 As String
        str_Date = DataAccess2.ServerRegistry.Database.GetSqlDateTime()
        ' The first ten characters of the server's date-time string go into both the start and end
        ' boxes. Both ends of the range therefore start equal.
        Str_month = Strings.Left(str_Date, 10)
        StartDateMaskBox().Text = Str_month
        EndDateMaskBox().Text = Str_month
        CType(AmountInput(), TextBox).Text = ""
        InputTextBox().Text = ""


        GridSize읽어오기()

        String1 = "        Select 0_Rate From Tb_owner_info "
        String1 = String1 & AppGlobals.GlobalState.DatabaseName
        String1 = String1 & " Where S_대리점명='총판'"

        ' The fetched value is scaled by 10000 and truncated to Long. For example "3" gives 30000,
        ' shown as "30,000" by the format below. An empty result gives 0.
        Me._balanceAmount = CLng(Val(DataAccess2.ServerRegistry.Database.GetOneValue(String1)) * 10000)

        TotalLabel().Text = Format((Me._balanceAmount), "#,##0")

        대리점_기본설정_읽어오기_20190110()
        SearchTextBox().Text = ""
        _agencyFilter = ""
        총판명읽어오기()
        ' Stops before loading agencies if the name or code is empty, or if the name is the
        ' fallback "샘플총판" that 총판명읽어오기 sets when no company row was found.
        If Me._distributorName = "" Or Me._distributorCode = "" Or Me._distributorName = "샘플총판" Then
            MsgBox("총판 정보전달 오류입니다.", vbCritical)
            Exit Sub
        End If
        총판_소속대리점_읽어오기()

    End Sub

    ''' <summary>
    ''' Runs two lookups with the same filter on Tb_Company_Info, one for the company name and one
    ''' for its 대리점부호. Only the name gets a fallback, so OnFormLoad checks both fields separately.
    ''' </summary>
    Public Sub 총판명읽어오기()

        Dim String1 As String
        String1 = "        Select S_회사명 From Tb_Company_Info "
        String1 = String1 & " Where S_회사_대리점='총판'"
        String1 = String1 & " and S_회사명='" & SqlQuote(AppGlobals.GlobalState.DatabaseName) & "'"

        Me._distributorName = DataAccess2.ServerRegistry.Database.GetOneValue(String1)
        If Me._distributorName = "" Then Me._distributorName = "샘플총판"
        Dim String2 As String
        String2 = "        Select 대리점부호 From Tb_Company_Info "
        String2 = String2 & " Where S_회사_대리점='총판'"
        String2 = String2 & " and S_회사명='" & SqlQuote(AppGlobals.GlobalState.DatabaseName) & "'"

        Me._distributorCode = DataAccess2.ServerRegistry.Database.GetOneValue(String2)

    End Sub

    ''' <summary>
    ''' Loads the given agency's stores from Tb_Partner_Info, sorted by store name, into
    ''' _driverTable. It then shows them through _storeBindingSource.
    ''' </summary>
    Public Sub 해당_상점읽어오기(S_선택_대리점 As String, I_0전체 As Integer)

        ResultsGrid().VirtualMode = True
        ResultsGrid().SuspendLayout()
        Dim SQL As String = ""
        SQL = "        Select  [S_상점명칭],[S_대리점명],[S_총판명],[S_상점주소],[S_사업자번호],[S_상점전화],[S_상점fax]"
        SQL = SQL & vbCrLf & "  ,[S_대표명],[S_대표ph],[S_대표email],[S_상점모바일폰],[S_대리점승인],[S_기사전용],[S_기사번호],[D_등록일자]"
        SQL = SQL & vbCrLf & "  ,[PartnerKey] From Tb_Partner_Info "
        SQL = SQL & vbCrLf & "        Where (S_대리점명='" & SqlQuote(S_선택_대리점) & "') "
        SQL = SQL & vbCrLf & " ORDER BY S_상점명칭 ASC"
        If DataAccess2.ServerRegistry.Database.GetDatatable(SQL, _driverAdapter, _driverTable) = True Then

        Else

        End If
        ResultsGrid().ResumeLayout()

        _storeBindingSource.DataSource = _driverTable
        ' Any store-name filter left from an earlier agency is dropped, so the new agency's list
        ' shows every row until the user types again.
        _storeBindingSource.Filter = ""

        ResultsGrid().DataSource = _storeBindingSource

        ResultsGrid().ResumeLayout()
        ResultsGrid().Columns(0).Width = 350

        ' A freshly bound DataGridView selects its first row. Clearing the selection stops that
        ' row looking chosen.
        ResultsGrid().ClearSelection()

        ' Lets the grid repaint before the caller continues.
        Application.DoEvents()
    End Sub

    Private Sub OnStoreSearchKeyUp(sender As Object, e As KeyEventArgs) Handles StoreAgencySearchTextBox.KeyUp
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        ' Enter always refilters. Other keys refilter only when the box holds more than one
        ' character and the trimmed text differs from _lastStoreSearch, so arrow or shift keys do
        ' not reapply the same filter.
        If e.KeyCode = Keys.Enter Then
            _lastStoreSearch = GetStoreAgencySearchTextBox().Text.Trim
            상점_대리점_검색내역_옮기기()
        ElseIf (GetStoreAgencySearchTextBox().Text.Length > 1 Or (e.KeyCode = Keys.Enter And GetStoreAgencySearchTextBox().Text.Trim <> "")) Then
            If _lastStoreSearch <> GetStoreAgencySearchTextBox().Text.Trim Then
                _lastStoreSearch = GetStoreAgencySearchTextBox().Text.Trim
                상점_대리점_검색내역_옮기기()
            End If
        End If
    End Sub
    Public Sub 상점_대리점_검색내역_옮기기()
        GetShopGrid().VirtualMode = True
        GetShopGrid().SuspendLayout()
        Dim Str_Filter As String = ""
        Dim SQL As String
        SQL = ""
        If GetStoreAgencySearchTextBox().Text.Trim = "" Then
        Else
            ' A trailing % makes this a starts-with match: "ab" gives S_대리점명 like 'ab%'.
            Str_Filter = "S_대리점명 like '" & SqlQuote(System.Text.RegularExpressions.Regex.Replace(GetStoreAgencySearchTextBox().Text.Trim, "[\[\]*%]", "[$0]")) & "%'"
        End If
        ' An empty filter string shows every agency row. This covers a blank or whitespace-only
        ' box.
        _agencyStoreBindingSource.Filter = Str_Filter
        GetShopGrid().DataSource = _agencyStoreBindingSource

        GetShopGrid().ResumeLayout()
    End Sub
    ''' <summary>
    ''' Queries agencies whose S_총판명 is the distributor's name or whose 부대리점부호 is its code. Both
    ''' fields must already be set by 총판명읽어오기. If the first load fails, a message is shown and
    ''' nothing is bound.
    ''' </summary>
    Public Sub 총판_소속대리점_읽어오기()

        Dim SQL As String
        SQL = ""
        SQL = "        Select  [S_대리점명],[S_총판명],[S_대리점주소],[S_사업자번호],[S_대리점전화],[S_대리점fax],[S_대리점handy]"
        SQL = SQL & vbCrLf & "  ,[S_대표명],[S_대표ph],[S_대표email],[S_대리점부호],[S_대리점승인],[D_등록일자],[PartnerKey], Final_Proc_Date, Prt_Count "
        SQL = SQL & vbCrLf & "  From Tb_owner_info "
        SQL = SQL & vbCrLf & "        Where (S_총판명='" & SqlQuote(_distributorName) & "')"
        SQL = SQL & vbCrLf & "               OR (부대리점부호= '" & SqlQuote(_distributorCode) & "')"
        If DataAccess2.ServerRegistry.Database.GetDatatable(SQL, _agencyAdapter, _agencyTable2) = True Then

        Else
            MessageBox.Show("대리점 읽어오기 오류")
            Exit Sub
        End If

        ' The same query fills two more DataTables, so the driver and shop grids each filter their
        ' own copy without changing what HistoryGrid shows.
        DataAccess2.ServerRegistry.Database.GetDatatable(SQL, _driverAgencyAdapter, _driverAgencyTable)
        DataAccess2.ServerRegistry.Database.GetDatatable(SQL, _storeAgencyAdapter, _storeAgencyTable)

        HistoryGrid().DataSource = _agencyTable2

        GetDriverGrid().DataSource = _driverAgencyTable

        GetShopGrid().DataSource = _storeAgencyTable

        ' If no agency rows came back, the method returns before attaching binding sources or
        ' adjusting columns.
        If HistoryGrid().RowCount > 0 Then
        Else
            Exit Sub
        End If

        _agencyStoreBindingSource.DataSource = _storeAgencyTable
        _agencyBindingSource.DataSource = _driverAgencyTable

        ' _agencyStoreBindingSource and _sendAgencyBindingSource both wrap _storeAgencyTable and
        ' share its DefaultView. A Filter set through one therefore also shows through the other.
        _sendAgencyBindingSource.DataSource = _storeAgencyTable


        _agencyStoreBindingSource.Filter = ""
        _agencyBindingSource.Filter = ""
        _sendAgencyBindingSource.Filter = ""

        GetDriverGrid().Columns(0).Width = 350
        GetShopGrid().Columns(0).Width = 350
        HistoryGrid().Columns(0).Width = 350

        GetDriverGrid().Columns(1).Visible = False
        GetShopGrid().Columns(1).Visible = False
        HistoryGrid().Columns(1).Visible = False

        GetDriverGrid().ClearSelection()
        GetShopGrid().ClearSelection()
        HistoryGrid().ClearSelection()

    End Sub

    ''' <summary>
    ''' Same load as 해당_상점읽어오기 into the same table and binding source. The one difference is that it
    ''' leaves the grid's default selection in place.
    ''' </summary>
    Public Sub 해당_상점_대리점_읽어오기(S_선택_대리점 As String, I_0전체 As Integer)


        ResultsGrid().VirtualMode = True
        ResultsGrid().SuspendLayout()
        Dim SQL As String = ""
        SQL = "        Select  [S_상점명칭],[S_대리점명],[S_총판명],[S_상점주소],[S_사업자번호],[S_상점전화],[S_상점fax]"
        SQL = SQL & vbCrLf & "  ,[S_대표명],[S_대표ph],[S_대표email],[S_상점모바일폰],[S_대리점승인],[S_기사전용],[S_기사번호],[D_등록일자]"
        SQL = SQL & vbCrLf & "  ,[PartnerKey] From Tb_Partner_Info "
        SQL = SQL & vbCrLf & "        Where S_대리점명='" & SqlQuote(S_선택_대리점) & "' "
        SQL = SQL & vbCrLf & " ORDER BY S_상점명칭 ASC"
        If DataAccess2.ServerRegistry.Database.GetDatatable(SQL, _driverAdapter, _driverTable) = True Then

        Else

        End If
        ResultsGrid().ResumeLayout()

        _storeBindingSource.DataSource = _driverTable
        _storeBindingSource.Filter = ""

        ResultsGrid().DataSource = _storeBindingSource

        ResultsGrid().ResumeLayout()
        ResultsGrid().Columns(0).Width = 350

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler filters the store list in ResultsGrid by S_상점명칭. It uses the
    ''' same Enter and changed-text rules as the agency search.
    ''' </summary>
    Private Sub OnDriverSearchKeyUp(sender As Object, e As KeyEventArgs) Handles StoreSearchTextBox.KeyUp
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            _lastDriverSearch = GetStoreSearchTextBox().Text.Trim
            상점_검색내역_옮기기()
        ElseIf (GetStoreSearchTextBox().Text.Length > 1 Or (e.KeyCode = Keys.Enter And GetStoreSearchTextBox().Text.Trim <> "")) Then
            If _lastDriverSearch <> GetStoreSearchTextBox().Text.Trim Then
                _lastDriverSearch = GetStoreSearchTextBox().Text.Trim
                상점_검색내역_옮기기()
            End If
        End If
    End Sub
    Public Sub 상점_검색내역_옮기기()
        ResultsGrid().VirtualMode = True
        ResultsGrid().SuspendLayout()

        Dim Str_Filter As String = ""
        Dim SQL As String
        SQL = ""
        If GetStoreSearchTextBox().Text.Trim = "" Then
        Else
            ' The brackets escape LIKE wildcards so DataView filtering treats them as literal
            ' characters. For example, 50% becomes 50[%] and the filter is S_상점명칭 like '50[%]%'.
            ' SqlQuote then doubles any quotes.
            Str_Filter = "S_상점명칭 like '" & SqlQuote(System.Text.RegularExpressions.Regex.Replace(GetStoreSearchTextBox().Text.Trim, "[\[\]*%]", "[$0]")) & "%'"
        End If
        _storeBindingSource.Filter = Str_Filter
        ' The grid is rebound to the same BindingSource, so the new filter takes effect without
        ' reloading from the database.
        ResultsGrid().DataSource = _storeBindingSource

        ResultsGrid().ResumeLayout()
    End Sub

    Private Sub OnClearStoreSearch(sender As Object, e As EventArgs) Handles ShopEditButton.Click
        ' Setting Text in code raises no KeyUp, so the store filter is reapplied directly. With
        ' the box now empty, that filter is blank.
        GetStoreSearchTextBox().Text = ""
        상점_검색내역_옮기기()
    End Sub

    Private Sub OnClearAgencySearch(sender As Object, e As EventArgs) Handles ShopAddButton.Click
        ' Clears the agency search box and reapplies its filter, which is blank once the box is
        ' empty.
        GetStoreAgencySearchTextBox().Text = ""
        상점_대리점_검색내역_옮기기()
    End Sub

    ''' <summary>
    ''' Loads drivers whose S_상위대리점명 is the given agency, sorted by driver name, into _agencyTable
    ''' through _agencyAdapter2. They are shown in GetRecordGrid via _driverBindingSource.
    ''' </summary>
    Public Sub 해당_기사읽어오기(S_선택_대리점 As String, I_0전체 As Integer)


        GetRecordGrid().VirtualMode = True
        GetRecordGrid().SuspendLayout()

        Dim SQL As String = ""
        SQL = "        Select  [S_기사명],[S_상위대리점명],[S_상위총판명],[S_기사이동폰],[S_기사거주지],[D_생년월일],[S_은행명]"
        SQL = SQL & vbCrLf & "  ,[S_계좌번호],[S_예금주명],[S_리스금액],[S_대리점승인], [S_기사부호], [PartnerKey] From Tb_Driver_Info "
        SQL = SQL & vbCrLf & "        Where S_상위대리점명='" & SqlQuote(S_선택_대리점) & "'"
        SQL = SQL & vbCrLf & " ORDER BY S_기사명 ASC"
        If DataAccess2.ServerRegistry.Database.GetDatatable(SQL, _agencyAdapter2, _agencyTable) = True Then

        Else

        End If

        GetRecordGrid().ResumeLayout()

        _driverBindingSource.DataSource = _agencyTable
        ' A filter left from an earlier agency is reset so every driver of the new agency is
        ' visible.
        _driverBindingSource.Filter = ""

        GetRecordGrid().DataSource = _driverBindingSource

        GetRecordGrid().ResumeLayout()
        GetRecordGrid().Columns(0).Width = 350

        ' Clears the first-row selection the grid makes when it is bound, as in the store loader.
        GetRecordGrid().ClearSelection()

        Application.DoEvents()
    End Sub

End Class
End Namespace
