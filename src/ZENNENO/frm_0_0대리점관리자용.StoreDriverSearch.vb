Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Private _selectSql As String
    Private _shopTable2 As DataTable
    Private _shopAdapter2 As System.Data.SqlClient.SqlDataAdapter
    Private _driverTable3 As DataTable
    Private _driverAdapter2 As System.Data.SqlClient.SqlDataAdapter

    Private Function EscapeSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub OnShopSearchTextKeyUp(sender As System.Object, e As KeyEventArgs)
        _lastKeyText = sender.Text
        _isSearchPending = False
        RefreshTimer().Stop()
        RefreshTimer().Start()
    End Sub


    Private Sub OnShopSearchKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            _lastShopSearchText = GetNameHintBox().Text.Trim
            상점_단어검색시작하기()
        Else
            If GetNameHintBox().Text.Length > 1 Then
                If _isSearchPending = True Or e.KeyCode = Keys.Enter Then
                    If _lastShopSearchText <> GetNameHintBox().Text.Trim Then
                        _lastShopSearchText = GetNameHintBox().Text.Trim
                        상점_단어검색시작하기()
                    End If
                End If
            End If
        End If
    End Sub


    Private Sub OnDriverSearchTextKeyUp(sender As System.Object, e As KeyEventArgs)
        _lastKeyText = sender.Text
        _isSearchPending = False
        RefreshTimer().Stop()
        RefreshTimer().Start()
    End Sub

    Private Sub OnDriverSearchKeyDown2(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            _lastDriverSearchText = SearchTextBox().Text.Trim
            기사_단어검색시작하기()
        Else
            If SearchTextBox().Text.Length > 1 Then
                If _isSearchPending = True Or e.KeyCode = Keys.Enter Then
                    If _lastDriverSearchText <> SearchTextBox().Text.Trim Then
                        _lastDriverSearchText = SearchTextBox().Text.Trim
                        기사_단어검색시작하기()
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub 상점_단어검색시작하기()

        Dim S_단어 As String = GetNameHintBox().Text.Trim
        Dim nrow As Integer
        If GetItemGrid().RowCount > 0 Then
        Else
            Exit Sub
        End If
        For nrow = 0 To GetItemGrid().RowCount - 1
            If GetItemGrid().Rows(nrow).Cells(1).Value.ToString.IndexOf(S_단어) >= 0 Then ' 단어일치
                GetItemGrid().ClearSelection()
                GetItemGrid().Rows(nrow).Selected = True
                GetItemGrid().FirstDisplayedScrollingRowIndex = nrow
                Exit Sub
            End If
        Next
    End Sub


    Public Sub 기사_단어검색시작하기()

        Dim S_단어 As String = SearchTextBox().Text.Trim
        Dim nrow As Integer
        If GetDriverGrid().RowCount > 0 Then
        Else
            Exit Sub
        End If
        For nrow = 0 To GetDriverGrid().RowCount - 1
            If GetDriverGrid().Rows(nrow).Cells(1).Value.ToString.IndexOf(S_단어) >= 0 Then ' 단어일치
                GetDriverGrid().ClearSelection()
                GetDriverGrid().Rows(nrow).Selected = True
                GetDriverGrid().FirstDisplayedScrollingRowIndex = nrow
                Exit Sub
            End If
        Next
    End Sub

    Private Sub OnDriverCellMouseEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        GetDriverGrid().CurrentRow.Height = 27
        GetDriverGrid().ScrollBars = ScrollBars.Both
        GetDriverGrid().CurrentRow.Height = 26
    End Sub

    Private Sub OnShopCellMouseEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        GetItemGrid().CurrentRow.Height = 27
        GetItemGrid().ScrollBars = ScrollBars.Both
        GetItemGrid().CurrentRow.Height = 26
    End Sub

    Private Sub OnDriverCellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        GetDriverGrid().ScrollBars = ScrollBars.Both
        GetDriverGrid().Enabled = True
    End Sub

    Private Sub OnShopCellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        GetItemGrid().ScrollBars = ScrollBars.Both
        GetItemGrid().Enabled = True
    End Sub

    Private Sub OnDriverCellMouseLeave(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        GetDriverGrid().CurrentRow.Height = 26
        GetDriverGrid().ScrollBars = ScrollBars.Both
    End Sub

    Private Sub OnShopCellMouseLeave(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        GetItemGrid().CurrentRow.Height = 26
        GetItemGrid().ScrollBars = ScrollBars.Both
    End Sub

    Private Sub OnDriverRowEnter(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs)
        GetDriverGrid().ScrollBars = ScrollBars.Both
    End Sub

    Private Sub OnShopRowEnter(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs)
        GetItemGrid().ScrollBars = ScrollBars.Both
    End Sub


    Public Sub 전표_전체읽기SQL만들기_201811(ByRef S_통계Sql As String, ByRef S_검색sql As String)

        Dim S_nan_추가한계약건, S상무대리, S_통계조건 As String '조회조건
        Dim S_검색조건SQL As String = ""
        S_통계조건 = ""
        GetClockTimer().Stop()
        GetClockTimer().Start()
        On Error Resume Next
        App.Configuration.RecordLoader.SetGridInternalProperty(GetAccountGrid(), True)
        Dim S_년월 As String
        S_검색조건SQL = " where (ds_scd>='" & EscapeSql(_startDate) & "') and (ds_scd <='" & EscapeSql(_endDate) & "') "
        If _agentFilter <> "" Then
            S_검색조건SQL = S_검색조건SQL & StringTable.StringTable.GetResourceString(765136) & _agentFilter & StringTable.StringTable.GetResourceString(765174)
        End If
        If _filterCodeB <> "" Then
            S_검색조건SQL = S_검색조건SQL & StringTable.StringTable.GetResourceString(765186) & _filterCodeB & StringTable.StringTable.GetResourceString(765224)
        End If
        S_통계조건 = S_검색조건SQL
        _baseSql = S_검색조건SQL
        _hasCachedWhereClause = True

        '상무대리
        S상무대리 = ""
        If AppGlobals.GlobalState.대리점사용 Then
            S상무대리 = StringTable.StringTable.GetResourceString(765236) & AppGlobals.GlobalState.대리점코드 & StringTable.StringTable.GetResourceString(765270) & AppGlobals.GlobalState.대리점코드 & StringTable.StringTable.GetResourceString(765304)
        End If
        If AppGlobals.GlobalState.HeadOfficeUserId = "" Then
            AppGlobals.GlobalState.logQueries = False
        End If
        S_검색조건SQL = S_검색조건SQL & _extraCondition
        S_통계조건 = S_통계조건 & _extraCondition
        S_통계조건 = S_통계조건 & StringTable.StringTable.GetResourceString(765320)

        AppGlobals.GlobalState.S_nan_전체 = StringTable.StringTable.GetResourceString(765390)
        AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(765582)
        AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(765708)
        AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(765814)
        AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(765914)
        If AppGlobals.GlobalState.logQueries Then
            If GetCustomerGrid().RowCount = _selectedCount Or _selectedCount = 0 Then '전체
                AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(766034) & AppGlobals.GlobalState.HeadOfficeUserId & StringTable.StringTable.GetResourceString(766080)
                AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(766152) & AppGlobals.GlobalState.HeadOfficeUserId & StringTable.StringTable.GetResourceString(766198)
            Else
                AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(766262)
                AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(766296)
            End If
        Else
            AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(766324) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(766374) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(766414)
            AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(766482) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(766534) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(766572)
        End If

        S_년월 = Format(Now, "yyyyMM")
        If S_년월 <> GetYearMonthTextBox().Text Then
            S_nan_추가한계약건 = StringTable.StringTable.GetResourceString(766658)
        Else
            S_nan_추가한계약건 = StringTable.StringTable.GetResourceString(766714)
        End If

        AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & S_nan_추가한계약건 & S_통계조건
        S_통계Sql = AppGlobals.GlobalState.S_nan_전체

        AppGlobals.GlobalState.S_nan_전체 = _selectSql & S_nan_추가한계약건 & S_검색조건SQL & _orderClause
        If GetCheckBoxOne().Checked Then
            AppGlobals.GlobalState.S_nan_전체 = AppGlobals.GlobalState.S_nan_전체 & StringTable.StringTable.GetResourceString(766774) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(766810) & S상무대리
        End If

        S_검색sql = AppGlobals.GlobalState.S_nan_전체

    End Sub

End Class
End Namespace
