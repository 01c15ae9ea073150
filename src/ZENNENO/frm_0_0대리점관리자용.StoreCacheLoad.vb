Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용

    Public Sub 상점읽어두기_20200409()

        Dim S_총건수, nRow, irow As Integer
        Dim nId_list As Integer = 0
        nRow = 0
        irow = 0
        Dim nid_vtt_운전자, nId_vtt_차량 As Integer
        nid_vtt_운전자 = 0
        nId_vtt_차량 = 0
        S_총건수 = 0
        Dim S_query As String = ""
        On Error Resume Next
        S_query = gd1
        S_query = S_query & "select ma40sangho,kzsrk00 from t03ip00_ma40sangho  "
        '대리점지점쿼리임
        If AppGlobals.GlobalState.logQueries Then
            If AppSettings.Defaults.IsDebugMode = True Then
                S_query = S_query & " where jjgn = '" & EscapeSql(_callGroupName) & "'"
                S_query = S_query & " order by  val(kzsrk00) desc"
            Else
                If GetCustomerGrid().RowCount = _selectedCount Or _selectedCount = 0 Then '전체
                    S_query = S_query & " where ma10user_id = '" & EscapeSql(AppGlobals.GlobalState.HeadOfficeUserId) & "'"
                Else
                    S_query = S_query & " where jjgn = '" & EscapeSql(_branchCode2) & "'"
                End If
            End If
        Else
            If AppSettings.Defaults.IsDebugMode = True Then
                S_query = S_query & "  where user_id='" & EscapeSql(_callGroupName) & "'"
                S_query = S_query & " order by  val(kzsrk00) desc"
            Else
                S_query = S_query & "  where user_id='" & EscapeSql(AppGlobals.GlobalState.DatabaseName) & "'"
            End If
        End If
        S_query = S_query & ";"
        If DataAccess2.ServerRegistry.Database.GetDatatable(S_query, _shopAdapter2, _shopTable2) = False Then
            App.Configuration.RecordLoader.InsertLogEntry(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.branchName, "조회오류" & S_query)
            Exit Sub
        End If
        GetDataGrid().DataSource = _shopTable2
        If GetDataGrid().RowCount < 1 Then
            Exit Sub
        End If
        GetItemGrid().RowCount = GetDataGrid().RowCount
        For nRow = 0 To GetDataGrid().RowCount - 1
            GetItemGrid().Rows(nRow).Cells(1).Value = GetDataGrid().Rows(nRow).Cells(0).Value.ToString.Trim
            GetItemGrid().Rows(nRow).Cells(2).Value = GetDataGrid().Rows(nRow).Cells(1).Value.ToString.Trim
        Next
    End Sub
End Class
End Namespace
