Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용

    Public Sub 기사읽어두기_20190927()

        Dim S_총건수, nRow, irow As Integer
        Dim nId_list As Integer = 0
        nRow = 0
        irow = 0
        Dim nid_vtt_운전자, nId_vtt_차량 As Integer
        nid_vtt_운전자 = 0
        nId_vtt_차량 = 0
        S_총건수 = 0
        Dim S_대리점명, S_query, S_추가쿼리 As String
        Dim S_createTable As String = ""
        On Error Resume Next
        S_대리점명 = ScriptTools.Helpers.FormatCurrentTimestamp()
        S_추가쿼리 = ""
        If AppGlobals.GlobalState.대리점사용 Then S_추가쿼리 = " and dmls_ksjn = '" & EscapeSql(AppGlobals.GlobalState.대리점코드) & "' "
        S_query = gd1
        S_query = S_query & "select user_nm,b.user_id from t01iamk_jk_user_info   b  "
        '대리점지점쿼리임
        If AppGlobals.GlobalState.logQueries Then
            If App.DataAccess.ReportBuilder.FailedCount = 1 Then '본지사엔 대리점전체수정
                If GetCustomerGrid().RowCount = _selectedCount Or _selectedCount = 0 Then '전체
                    S_query = S_query & " where  ma10user_id = '" & EscapeSql(AppGlobals.GlobalState.HeadOfficeUserId) & "'"
                Else
                    S_query = S_query & " where jjgn = '" & EscapeSql(_branchCode2) & "'"
                End If
            Else
                If App.DataAccess.ReportBuilder.ItemTotal = 1 Then
                    S_query = S_query & " where  ma10user_id = '" & EscapeSql(_callGroupName) & "'"
                Else
                    If GetCustomerGrid().RowCount = _selectedCount Or _selectedCount = 0 Then '전체
                        S_query = S_query & " where ma10user_id = '" & EscapeSql(AppGlobals.GlobalState.HeadOfficeUserId) & "'"
                    Else
                        S_query = S_query & " where jjgn = '" & EscapeSql(_branchCode2) & "'"
                    End If
                End If
            End If
        Else '지사전산 사용전 
            If App.DataAccess.ReportBuilder.ItemTotal = 1 Then
                S_query = S_query & "  where user_id='" & EscapeSql(_callGroupName) & "'"
            Else
                S_query = S_query & "  where user_id='" & EscapeSql(AppGlobals.GlobalState.DatabaseName) & "'" & S_추가쿼리
            End If
        End If
        S_query = S_query & ";"
        If DataAccess2.ServerRegistry.Database.GetDatatable(S_query, _driverAdapter2, _driverTable3) = False Then
            App.Configuration.RecordLoader.InsertLogEntry(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.branchName, "조회오류" & S_query)
            Exit Sub
        End If
        GetItemsGrid2().DataSource = _driverTable3
        If GetItemsGrid2().RowCount > 0 Then
            GetDriverGrid().RowCount = GetItemsGrid2().RowCount
            For nRow = 0 To GetItemsGrid2().RowCount - 1
                GetDriverGrid().Rows(nRow).Cells(1).Value = GetItemsGrid2().Rows(nRow).Cells(0).Value.ToString.Trim
                GetDriverGrid().Rows(nRow).Cells(2).Value = GetItemsGrid2().Rows(nRow).Cells(1).Value.ToString.Trim
            Next
        End If
        If OrderGrid.RowCount < 1 Then
            Exit Sub
        End If
    End Sub
End Class
End Namespace
