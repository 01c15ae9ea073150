Namespace ZENNENO
Partial Public Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    Private DailyTable As DataTable
    Private DailyAdapter As SqlClient.SqlDataAdapter

    '===================================================
    '  4-2. 가상계좌 항목별 내용 
    '
    '===================================================
    Public Sub 항목별_일자별내용보기_20240806(ByVal S_입출항목 As String, ByVal S_입출 As String)
        Dim columnCount1 As Integer

        Dim RowCount2 As Integer
        Dim ColumnCount As Integer
        Dim let_break As Integer

        Dim s_column_name As String
        Dim s_SQL1 As String = ""
        Dim s_SQL_columns As String = ""
        Dim s_SQL_columns1 As String = ""
        Dim s_sort_method As String = ""
        Dim sqlCon As New SqlClient.SqlConnection
        Dim i As Integer = 0

        Dim dateGubun As String = ""


        Dim sqlReader As SqlClient.SqlDataReader
        sqlReader = Nothing
        Dim str_date_value As String
        Dim str_datePeriod As Integer

        Dim str_date1 As String
        Dim str_date2 As String

        str_date1 = StartDateMaskBox.Text
        str_date2 = EndDateMaskBox.Text

        str_datePeriod = DateDiff(DateInterval.Day, CDate(str_date1), CDate(str_date2))

        '=====================================================
        ' staff2 table -> 참조 
        '=====================================================
        s_SQL_columns = ""
        s_column_name = ""
        GetDepositGrid.RowCount = 0
        GetDepositGrid.ColumnCount = 0
        Me.Cursor = Cursors.WaitCursor
        For i = 0 To CInt(str_datePeriod)
            str_date_value = CStr(DateAdd(DateInterval.Day, CDbl(i), CDate(str_date1)))
            s_SQL_columns = s_SQL_columns & StringTable.StringTable.GetResourceString(977548) & Mid(str_date_value, 6, 5) & StringTable.StringTable.GetResourceString(977572) & Mid(str_date_value, 6, 5) & StringTable.StringTable.GetResourceString(977600)

            'SQL문에서 사용할 column명칭
            s_column_name = s_column_name & StringTable.StringTable.GetResourceString(977614) & str_date_value & StringTable.StringTable.GetResourceString(977750) & Mid(str_date_value, 6, 5) & StringTable.StringTable.GetResourceString(977806)
        Next
        '=========================================================
        ' SELECT 관련 column 구성 
        '=========================================================
        s_SQL1 = StringTable.StringTable.GetResourceString(977820)
        s_SQL1 = s_SQL1 & s_SQL_columns
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(977856)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(977872)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(977882)
        s_SQL1 = s_SQL1 & s_column_name
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(978028)

        '=========================================================
        ' select 조거문 구성 
        '=========================================================
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(978108) & str_date1 & StringTable.StringTable.GetResourceString(978154) & str_date2 & StringTable.StringTable.GetResourceString(978174)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(978210) & Replace(S_입출항목, "'", "''") & StringTable.StringTable.GetResourceString(978238) & Replace(S_입출, "'", "''") & StringTable.StringTable.GetResourceString(978266) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(978300)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(978308)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(978326)

        If DataAccess2.ServerRegistry.Database.GetDatatable(s_SQL1, DailyAdapter, DailyTable) = False Then
            Me.Cursor = Cursors.Default
            MessageBox.Show(StringTable.StringTable.GetResourceString(978366))
            Return
        End If
        '--------------------------------------------------------------------------------------------------------
        '   데이타 표시 
        '--------------------------------------------------------------------------------------------------------
        GetWithdrawalGrid.SuspendLayout()
        GetWithdrawalGrid.DataSource = DailyTable
        GetWithdrawalGrid.ClearSelection()

        '--------------------------------------------------------------------------------------------------------
        '   계좌관련 작업 
        '--------------------------------------------------------------------------------------------------------
        columnCount1 = GetWithdrawalGrid.Columns.Count + 1
        GetDepositGrid.RowCount = GetWithdrawalGrid.RowCount + 1
        GetDepositGrid.ColumnCount = columnCount1

        RowCount2 = GetDepositGrid.RowCount - 1
        ColumnCount = GetDepositGrid.ColumnCount - 1

        If GetWithdrawalGrid.Columns.Count > 1 Then

            ' -------------------------------------------------------------------------------------------------------------------
            '   column 명칭설정 
            ' -------------------------------------------------------------------------------------------------------------------
            For i = 1 To GetDepositGrid.Columns.Count - 2
                GetDepositGrid.Columns(i).Name = GetWithdrawalGrid.Columns(i).Name

                GetDepositGrid.Columns(i).DefaultCellStyle.Format = "#,##0"
                GetDepositGrid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                GetDepositGrid.Columns(i).Width = 80
            Next

            ' -------------------------------------------------------------------------------------------------------------------
            '  항목 이름 및 합계 column 설정 
            ' -------------------------------------------------------------------------------------------------------------------
            GetDepositGrid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            GetDepositGrid.Columns(ColumnCount).Name = "합 계"
            GetDepositGrid.Rows(RowCount2).Cells(0).Value = "합 계"

            GetDepositGrid.Columns(ColumnCount).DefaultCellStyle.Format = "#,##0"
            GetDepositGrid.Columns(ColumnCount).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GetDepositGrid.Columns(0).Width = 200

            For i = 0 To GetWithdrawalGrid.RowCount - 1
                For let_break = 0 To GetWithdrawalGrid.Columns.Count - 1
                    GetDepositGrid.Rows(i).Cells(let_break).Value = GetWithdrawalGrid.Rows(i).Cells(let_break).Value
                    GetDepositGrid.Columns(let_break).DefaultCellStyle.Format = "#,##0"
                Next
            Next
        End If

        '--------------------------------------------------------------------------------------------------------
        '   합산 처리하기 
        '--------------------------------------------------------------------------------------------------------
        For i = 0 To GetDepositGrid.RowCount - 2
            For let_break = 1 To GetDepositGrid.ColumnCount - 2
                GetDepositGrid.Rows(i).Cells(ColumnCount).Value += GetDepositGrid.Rows(i).Cells(let_break).Value
                GetDepositGrid.Rows(GetDepositGrid.RowCount - 1).Cells(let_break).Value += GetDepositGrid.Rows(i).Cells(let_break).Value
                GetDepositGrid.Rows(RowCount2).Cells(ColumnCount).Value += GetDepositGrid.Rows(i).Cells(let_break).Value

            Next
        Next

        ' 전체 합산 셀로우 색깔넣기
        For let_break = 0 To GetDepositGrid.RowCount - 2
            GetDepositGrid.Rows(let_break).Cells(ColumnCount).Style.BackColor = Color.FromArgb(255, 240, 240)
        Next

        For let_break = 0 To GetDepositGrid.ColumnCount - 1
            GetDepositGrid.Rows(RowCount2).Cells(let_break).Style.BackColor = Color.FromArgb(255, 240, 240)
        Next
        GetDepositGrid.ClearSelection()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    '===================================================================
    '   가상계좌 날자별 항목 체크박스 클릭하면 전부 체크된거 해제 
    '
    '===================================================================
    Private Sub OnClearAllChecks(sender As Object, e As EventArgs) Handles GetPrintButton2.Click
        If GetAccountGrid2.RowCount > 0 Then
            For i As Integer = 0 To GetAccountGrid2.RowCount - 1
                GetAccountGrid2.Rows(i).Cells(0).Value = False
            Next
        Else
        End If
    End Sub

    '===================================================================
    '   가상계좌 날자별 항목 check한것 초기화하기 
    '
    '===================================================================
    Private Sub OnItemViewRefresh(sender As Object, e As EventArgs) Handles GetCloseButton2.Click
        항목보기_설정()
    End Sub
    Public Sub 항목보기_설정()
        '----------------------------------------------------------------------------------------------------------
        '  기존 검색조건을 보존하고 
        '  체크된 항목을 새 검색조건으로 할당하기 
        '----------------------------------------------------------------------------------------------------------
        PreviousItemNames = SelectedItemNames
        PreviousItemCodes = SelectedItemCodes

        SelectedItemNames = ""
        SelectedItemCodes = ""

        Dim con As String = ""

        For i = 0 To GetAccountGrid2.RowCount - 1 Step 1
            If GetAccountGrid2.Rows(i).Cells(0).Value = True Then

                SelectedItemNames = SelectedItemNames & con &
                GetAccountGrid2.Rows(i).Cells(1).Value.ToString.Trim()
                SelectedItemCodes = SelectedItemCodes & con &
                GetAccountGrid2.Rows(i).Cells(2).Value.ToString.Trim()

                con = ";"
            End If
        Next
        If Not SelectedItemNames = PreviousItemNames Or
           Not SelectedItemCodes = PreviousItemCodes Then
            입출내역_표시하기(SelectedItemNames, SelectedItemCodes)
            Me.GetDetailTabControl.SelectedIndex = 0
        Else
            Me.GetDetailTabControl.SelectedIndex = 0
        End If

        TotalGrid.ClearSelection()

    End Sub

    Public Sub 가상계좌_분류별_내용보기()
        Dim datetime1 As DateTime = CDate(StartDateMaskBox.Text)
        Dim datetime2 As DateTime = CDate(EndDateMaskBox.Text)
        Dim str_date1 As String = CStr(datetime1)
        Dim str_date2 As String = CStr(datetime2)
        Dim tempDay As Integer = DateDiff(DateInterval.Day, datetime1, datetime2)

        If tempDay > 366 Then
            MsgBox("기간이 너무 큽니다. 1년 이내로 설정해주세요.", MsgBoxStyle.Critical)
            datetime2 = DateAdd("d", 1, datetime1)
            EndDateMaskBox.Text = CStr(datetime2)
            str_date2 = CStr(datetime2)
        Else
        End If

        Dim s_SQL1 As String = ""

        s_SQL1 = ""

        s_SQL1 = StringTable.StringTable.GetResourceString(978590)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(978612)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(978648)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(978830)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(979054)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(979102) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(979138)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(979164) & str_date1 & StringTable.StringTable.GetResourceString(979190) & str_date2 & StringTable.StringTable.GetResourceString(979234)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(979260)
        s_SQL1 = s_SQL1 & StringTable.StringTable.GetResourceString(979308)

        If DataAccess2.ServerRegistry.Database.GetDatatable(s_SQL1, ClassAdapter, ClassTable) = False Then
            Exit Sub
        End If

        ClassGrid.DataSource = ClassTable

    End Sub
    Private Sub OnViewModeChanged(sender As Object, e As EventArgs) Handles GetDetailTabControl.SelectedIndexChanged
        Dim s_selected_index As Integer
        s_selected_index = Me.GetDetailTabControl.SelectedIndex

        Select Case s_selected_index
            Case 0
                항목보기_설정()
            Case Else
        End Select
    End Sub

    Public Sub 항목별_DBG_입출내역_상세내역보기20240813()
        Dim s_SQL As String

        Dim datetime1 As DateTime = CDate(StartDateMaskBox.Text)
        Dim datetime2 As DateTime = CDate(EndDateMaskBox.Text)
        Dim str_date1 As String = CStr(datetime1)
        Dim str_date2 As String = CStr(datetime2)
        Dim str_datePeriod As Integer = DateDiff(DateInterval.Day, datetime1, datetime2)

        If str_datePeriod > 31 Then
            MsgBox("기간이 너무 큽니다. 1달 이내로 설정해주세요.", MsgBoxStyle.Critical)
            datetime2 = DateAdd("d", 1, datetime1)
            EndDateMaskBox.Text = CStr(datetime2)
            str_date2 = CStr(datetime2)
        Else
        End If

        s_SQL = ""

        s_SQL = StringTable.StringTable.GetResourceString(979400)
        Select Case DepositType
            Case StringTable.StringTable.GetResourceString(979434)
                s_SQL = s_SQL & StringTable.StringTable.GetResourceString(979444)
                s_SQL = s_SQL & StringTable.StringTable.GetResourceString(979768)
            Case Else
                If StatusFilter = StringTable.StringTable.GetResourceString(980210) Then
                    s_SQL = s_SQL & StringTable.StringTable.GetResourceString(980216)
                    s_SQL = s_SQL & StringTable.StringTable.GetResourceString(980400)
                    s_SQL = s_SQL & StringTable.StringTable.GetResourceString(980794)
                Else
                    s_SQL = s_SQL & StringTable.StringTable.GetResourceString(981568)
                    s_SQL = s_SQL & StringTable.StringTable.GetResourceString(981756)
                    s_SQL = s_SQL & StringTable.StringTable.GetResourceString(982150)
                End If
        End Select
        s_SQL = s_SQL & StringTable.StringTable.GetResourceString(982924)
        s_SQL = s_SQL & StringTable.StringTable.GetResourceString(982972) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(983008)
        If Not AccountFilter = "" Then
            s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983028) & Replace(AccountFilter, "'", "''") & StringTable.StringTable.GetResourceString(983066) & Replace(AccountFilter, "'", "''") & StringTable.StringTable.GetResourceString(983104)
        End If
        s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983116) & Replace(DepositType, "'", "''") & StringTable.StringTable.GetResourceString(983146)
        If Not StatusFilter = "" Then s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983156) & Replace(StatusFilter, "'", "''") & StringTable.StringTable.GetResourceString(983180)
        s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983190) & str_date1 & StringTable.StringTable.GetResourceString(983226) & str_date2 & StringTable.StringTable.GetResourceString(983270)
        If Not ExtraFilter = "" Then
            s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983296) & ExtraFilter
        Else
            s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983320)
        End If

        '=========================================================
        ' select 조거문 구성 
        '=========================================================
        If DataAccess2.ServerRegistry.Database.GetDatatable(s_SQL, DetailAdapter, DetailTable) = False Then
            MessageBox.Show("조회 중 오류가 발생했습니다.")
            Exit Sub
        Else
            HistoryGrid.DataSource = DetailTable
        End If

        '--------------------------------------------------------------------------------------------------------
        '   계좌관련 작업 
        '--------------------------------------------------------------------------------------------------------

        If HistoryGrid.RowCount > 0 Then
            PageGrid.ColumnCount = HistoryGrid.ColumnCount
            For i = 0 To HistoryGrid.ColumnCount - 1
                PageGrid.Columns(i).Name = HistoryGrid.Columns(i).Name
            Next
        Else
            Exit Sub
        End If

        TotalCount = 0

        '--------------------------------------------------------------------------------------------------------
        '    항목별 요약 조회 
        '--------------------------------------------------------------------------------------------------------
        s_SQL = StringTable.StringTable.GetResourceString(983366)
        s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983402)
        s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983450) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(983486)
        If Not AccountFilter = "" Then
            s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983504) & Replace(AccountFilter, "'", "''") & StringTable.StringTable.GetResourceString(983542) & Replace(AccountFilter, "'", "''") & StringTable.StringTable.GetResourceString(983580)
        End If
        s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983592) & Replace(DepositType, "'", "''") & StringTable.StringTable.GetResourceString(983622)
        If Not StatusFilter = "" Then s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983632) & Replace(StatusFilter, "'", "''") & StringTable.StringTable.GetResourceString(983656)
        s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983666) & str_date1 & StringTable.StringTable.GetResourceString(983702) & str_date2 & StringTable.StringTable.GetResourceString(983746)
        s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983772)
        s_SQL = s_SQL & StringTable.StringTable.GetResourceString(983808)

        If DataAccess2.ServerRegistry.Database.GetDatatable(s_SQL, ItemSummaryAdapter, ItemSummaryTable) = False Then
        Else
            AccountGrid.DataSource = ItemSummaryTable
        End If

        '--------------------------------------------------------------------------------------------------------
        ' checkbox는 전체 미선택 처리하기  
        '--------------------------------------------------------------------------------------------------------
        If AccountGrid.RowCount > 0 Then
            AgencySelectGrid.RowCount = AccountGrid.RowCount
            For i = 0 To AccountGrid.RowCount - 1
                AgencySelectGrid.Rows(i).Cells(0).Value = False
                AgencySelectGrid.Rows(i).Cells(1).Value = AccountGrid.Rows(i).Cells(0).Value
            Next
        Else
            AgencySelectGrid.Rows.Clear()
        End If
        AgencySelectGrid.ClearSelection()
    End Sub
    Private Sub OnClearDetailChecks(sender As Object, e As EventArgs) Handles ClearAgencySelectionButton.Click
        If AgencySelectGrid.RowCount > 0 Then
            For i As Integer = 0 To AgencySelectGrid.RowCount - 1
                AgencySelectGrid.Rows(i).Cells(0).Value = False
            Next
        Else
        End If
    End Sub
    Private Sub OnClearPendingChecks(sender As Object, e As EventArgs) Handles ClearStoreSelectionButton.Click
        If StoreSelectGrid.RowCount > 0 Then
            For i As Integer = 0 To StoreSelectGrid.RowCount - 1
                StoreSelectGrid.Rows(i).Cells(0).Value = False
            Next
        Else
        End If
    End Sub
End Class
End Namespace
