Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Threading
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Dim _baseSql As String
    Dim _hasCachedWhereClause As Boolean
    Dim _startDate As String
    Dim _endDate As String
    Dim _sqlHeader As String


    Private Sub BindResultGrid(sender As Object, e As RunWorkerCompletedEventArgs)
        Me._pageBindingSource.DataSource = Me.StoreTable
        Me._pageBindingSource.Filter = ""
        Me.get_PriceGrid().DataSource = Me._pageBindingSource
        If Me.get_PriceGrid().RowCount > 0 Then

        Else
            Me.StoreLoadIndex = -1
        End If
        Application.DoEvents()
    End Sub


    Private Sub LoadDataInBackground(sender As Object, e As DoWorkEventArgs)
        DBconnection_대리점()
        Dim result As String = ""
        Dim attempt As Integer = 0
        Dim isReady As Boolean
        For attempt = 0 To 15
            GlobalState.SqlText = StringTable.StringTable.GetResourceString(754148)
            result = ServerRegistry.Server14.GetOneValue(GlobalState.SqlText)
            isReady = (result = StringTable.StringTable.GetResourceString(754186))
            If isReady Then
                _loadedRowIndex = attempt
                Exit For
            End If
            Thread.Sleep(1000)
            Application.DoEvents()
        Next

        isReady = Not (ServerRegistry.Server14.GetDatatable(_dataKey, _dataAdapter7, _detailTable2))
        If isReady Then Return
    End Sub

    Private Sub BindDetailGrid(sender As Object, e As RunWorkerCompletedEventArgs)
        Me._bindingSource.DataSource = Me._detailTable2
        Me._bindingSource.Filter = ""
        Me.DealerGrid().DataSource = Me._bindingSource
        If Me.DealerGrid().RowCount > 0 Then

        Else
            _loadedRowIndex = -1
        End If

        Application.DoEvents()
    End Sub

    Public Sub 통계_BACKGround_읽기20141120(ssql As String)
        If Me.MainTabControl().SelectedIndex = 0 Then
            On Error Resume Next
            If _isSameDate Then
                Me.GetLoadWorker().RunWorkerAsync()
            Else
                If _backgroundLoadQueued = False Then
                    Me.GetLoadWorker().RunWorkerAsync()
                    _backgroundLoadQueued = True
                End If
            End If
        Else
            Return
        End If
    End Sub

    Private Sub btnMemoExcel_Click(sender As Object, e As EventArgs)
        RecordLoader.g_EXCEL_PRINT(Me.DealerGrid(), My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(754192), True)
    End Sub

    Private Sub CollectCheckedItemsA(sender As Object, e As EventArgs)
        Me.ScrollPanel().Visible = False
        _driverAllChecked = False

        Dim selectedText As String = ""
        Dim rowIndex As Integer = 0
        For rowIndex = 0 To Me.accountGrid.RowCount - 1
            If Me.accountGrid.Rows(rowIndex).Cells(0).Value = True Then selectedText += Me.accountGrid.Rows(rowIndex).Cells(1).Value.ToString.Trim
        Next

        If _lastSelectionA <> selectedText Then
            _lastSelectionA = selectedText
            _driverAllChecked = True

            기사충전_검색내역_옮기기()

        End If
    End Sub

    Private Sub CollectCheckedItemsB(sender As Object, e As EventArgs)
        Me.FilterPanel.Visible = False
        _isShopSelectionActive = False

        Dim selectedText As String = ""
        Dim rowIndex As Integer = 0
        For rowIndex = 0 To Me.DealerGrid2.RowCount - 1
            If Me.DealerGrid2.Rows(rowIndex).Cells(0).Value = True Then selectedText += Me.DealerGrid2.Rows(rowIndex).Cells(1).Value.ToString.Trim
        Next

        If _lastSelectionB <> selectedText Then
            _lastSelectionB = selectedText
            _isShopSelectionActive = True

            상점충전_검색내역_옮기기()

        End If
    End Sub

    Private Sub CollectCheckedItemsC(sender As Object, e As EventArgs)
        Me.AgencySelectPanel().Visible = False
        _dealerAllChecked = False

        Dim selectedText As String = ""
        Dim rowIndex As Integer = 0
        For rowIndex = 0 To Me.shopGrid.RowCount - 1
            If Me.shopGrid.Rows(rowIndex).Cells(0).Value = True Then selectedText += Me.shopGrid.Rows(rowIndex).Cells(1).Value.ToString.Trim
        Next

        If _lastSelectionC <> selectedText Then
            _lastSelectionC = selectedText
            _dealerAllChecked = True

            대리점충전_검색내역_옮기기()
        End If
    End Sub

    Private Sub OnDriverSearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.Enter Then
            If Me.FilterTextBox().Text.Length > 1 Then
                If _isSearchPending Then
                    If _driverNameFilter <> Me.FilterTextBox().Text.Trim Then
                        _driverNameFilter = Me.FilterTextBox().Text.Trim
                        기사충전_검색내역_옮기기()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub OnSearchTimerTick(sender As Object, e As EventArgs)
        _isSearchPending = True
        RefreshTimer().Stop()

        Select Case _lastKeyText
            Case StringTable.StringTable.GetResourceString(754212)
                '기사
                If Me.FilterTextBox().Text.Length > 1 Then
                    If _isSearchPending Then
                        If _driverNameFilter <> Me.FilterTextBox().Text.Trim Then
                            _driverNameFilter = Me.FilterTextBox().Text.Trim
                            기사충전_검색내역_옮기기()
                        End If
                    End If
                End If
            Case StringTable.StringTable.GetResourceString(754238)
                '상점
                If Me.NameTextBox().Text.Length > 1 Then
                    If _isSearchPending Then
                        If _storeSearchText <> Me.NameTextBox().Text.Trim Then
                            _storeSearchText = Me.NameTextBox().Text.Trim
                            상점충전_검색내역_옮기기()
                        End If
                    End If
                End If

            Case StringTable.StringTable.GetResourceString(754264)
                '대리점
                If Me.BusinessNameTextBox().Text.Length > 1 Then
                    If _isSearchPending Then
                        If _agencySearchText <> Me.BusinessNameTextBox().Text.Trim Then
                            _agencySearchText = Me.BusinessNameTextBox().Text.Trim
                            대리점충전_검색내역_옮기기()
                        End If
                    End If
                End If
            Case StringTable.StringTable.GetResourceString(754292)
                If Me.searchTextBox.Text.Length > 1 Then
                    기사_통계보기_선택_20241114()
                End If
            Case StringTable.StringTable.GetResourceString(754318)
                If Me.FilterTextBox.Text.Length > 1 Then
                    상점통계_20160426()
                End If
            Case StringTable.StringTable.GetResourceString(754344)
                If Me.GetNameHintBox().Text.Length > 1 Then
                    상점_단어검색시작하기()
                End If
            Case StringTable.StringTable.GetResourceString(754364)
                If Me.SearchTextBox().Text.Length > 1 Then
                    기사_단어검색시작하기()
                End If
        End Select
    End Sub

    Private Sub OnSearchKeyUp2(sender As Object, e As KeyEventArgs)
        _lastKeyText = CStr(CallByName(sender, StringTable.StringTable.GetResourceString(754384), CallType.Get))
        _isSearchPending = False
        RefreshTimer().Stop()
        RefreshTimer().Start()

    End Sub

    Private Sub OnDriverFilterKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.Enter Then
            _driverSearchText = Me.NameTextBox5().Text.Trim
            기사충전_검색내역_옮기기()

        Else
            If Me.NameTextBox5().Text.Length > 1 Then
                If _isSearchPending Or e.KeyCode = Keys.Enter Then
                    If _driverSearchText <> Me.NameTextBox5().Text.Trim Then
                        _driverSearchText = Me.NameTextBox5().Text.Trim
                        기사충전_검색내역_옮기기()
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub OnStoreFilterKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.Enter Then
            _storeSearchText = Me.NameTextBox().Text.Trim
            상점충전_검색내역_옮기기()

        Else
            If Me.NameTextBox().Text.Length > 1 Then
                If _isSearchPending Or e.KeyCode = Keys.Enter Then
                    If _storeSearchText <> Me.NameTextBox().Text.Trim Then
                        _storeSearchText = Me.NameTextBox().Text.Trim
                        상점충전_검색내역_옮기기()
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub 상점전화번호_KeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.Enter Then
            _storeNameFilter = Me.CodeTextBox2().Text.Trim
            상점충전_검색내역_옮기기()

        Else
            If Me.CodeTextBox2().Text.Length > 1 Then
                If _isSearchPending Or e.KeyCode = Keys.Enter Then
                    If _storeNameFilter <> Me.CodeTextBox2().Text.Trim Then
                        _storeNameFilter = Me.CodeTextBox2().Text.Trim
                        상점충전_검색내역_옮기기()
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub OnAgencySearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.Enter Then
            _agencySearchText = Me.BusinessNameTextBox().Text.Trim
            대리점충전_검색내역_옮기기()

        Else
            If Me.BusinessNameTextBox().Text.Length > 1 Then
                If _isSearchPending Or e.KeyCode = Keys.Enter Then
                    If _agencySearchText <> Me.BusinessNameTextBox().Text.Trim Then
                        _agencySearchText = Me.BusinessNameTextBox().Text.Trim
                        대리점충전_검색내역_옮기기()
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub OnAgencyNameKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.Enter Then
            _agencyNameFilter = Me.MemberIdTextBox().Text.Trim
            대리점충전_검색내역_옮기기()

        Else
            If Me.MemberIdTextBox().Text.Length > 1 Then
                If _isSearchPending Or e.KeyCode = Keys.Enter Then
                    If _agencyNameFilter <> Me.MemberIdTextBox().Text.Trim Then
                        _agencyNameFilter = Me.MemberIdTextBox().Text.Trim
                        대리점충전_검색내역_옮기기()
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub OnAgencyCodeKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.Enter Then
            _agencyCodeFilter = Me.MemberPhoneTextBox().Text.Trim
            대리점충전_검색내역_옮기기()

        Else
            If Me.MemberPhoneTextBox().Text.Length > 1 Then
                If _isSearchPending Or e.KeyCode = Keys.Enter Then
                    If _agencyCodeFilter <> Me.MemberPhoneTextBox().Text.Trim Then
                        _agencyCodeFilter = Me.MemberPhoneTextBox().Text.Trim
                        대리점충전_검색내역_옮기기()
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub OnAgencyCodeSearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.Enter Then
            _agencyCodeSearchText = Me.PhoneTextBox().Text.Trim
            대리점충전_검색내역_옮기기()

        Else
            If Me.PhoneTextBox().Text.Length > 1 Then
                If _isSearchPending Or e.KeyCode = Keys.Enter Then
                    If _agencyCodeSearchText <> Me.PhoneTextBox().Text.Trim Then
                        _agencyCodeSearchText = Me.PhoneTextBox().Text.Trim
                        대리점충전_검색내역_옮기기()
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub OnStoreSearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.Enter Then
            상점통계_20160426()

        Else
            If Me.FilterTextBox.Text.Length > 1 Then
                If _isSearchPending Or e.KeyCode = Keys.Enter Then
                    상점통계_20160426()
                End If
            End If

        End If
    End Sub

    Private Sub OnPlaceholderClick10(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnStoreSearchCleared(sender As Object, e As EventArgs)
        Me.FilterTextBox.Text = ""
        상점통계_20160426()
    End Sub

    Private Sub OnDriverTextKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.Enter Then
            기사충전_검색내역_옮기기()
        Else
            If Me.searchTextBox.Text.Length > 1 Then
                If _isSearchPending Or e.KeyCode = Keys.Enter Then
                    기사충전_검색내역_옮기기()
                End If
            End If

        End If
    End Sub

    Private Sub OnPlaceholderLoad(sender As Object, e As EventArgs)
    End Sub

    Private Sub ClearAllCheckedRows(sender As Object, e As EventArgs)

        If Me.GetItemGrid().RowCount > 0 Then
        Else
            Return
        End If

        Dim rowIndex As Integer = 0

        For rowIndex = 0 To Me.GetItemGrid().RowCount - 1
            Me.GetItemGrid().Rows(rowIndex).Cells(0).Value = False
        Next

        Application.DoEvents()

    End Sub

    Public Sub 전표_부분읽기SQL만들기_읽기2014_11_28_201811()
        Dim tableClause, Command, statsCondition As String
        Dim ConditionDate As String = ""
        statsCondition = ""
        GetClockTimer().Stop()
        GetClockTimer().Start()
        On Error Resume Next
        RecordLoader.SetGridInternalProperty(Me.GetAccountGrid(), True)

        Command = ""
        If GlobalState.상점권한 Then
            Command = StringTable.StringTable.GetResourceString(754396) & GlobalState.상점코드 & StringTable.StringTable.GetResourceString(754430) & GlobalState.상점코드 & StringTable.StringTable.GetResourceString(754464)
        Else
            '본사
        End If


        If Me._useDateRange Then
            ConditionDate = StringTable.StringTable.GetResourceString(754480) & Me._startDate & StringTable.StringTable.GetResourceString(754524) & Me._endDate & StringTable.StringTable.GetResourceString(754562)
            If Me._agentFilter <> "" Then
                ConditionDate += StringTable.StringTable.GetResourceString(754574) & Me._agentFilter & StringTable.StringTable.GetResourceString(754612)
            End If
            If Me._filterCodeB <> "" Then
                ConditionDate += StringTable.StringTable.GetResourceString(754624) & Me._filterCodeB & StringTable.StringTable.GetResourceString(754662)
            End If
            statsCondition = ConditionDate
            Me._baseSql = ConditionDate
            Me._hasCachedWhereClause = True
        Else
            statsCondition = Me._baseSql

            If Me.GetAccountGrid().RowCount > 1 Then
                Dim selectedDateText As String = Format(Me._selectedDate, StringTable.StringTable.GetResourceString(754674))
                ConditionDate = Me._baseSql & StringTable.StringTable.GetResourceString(754724) & selectedDateText & StringTable.StringTable.GetResourceString(754760)
            Else
                ConditionDate = Me._baseSql
            End If
        End If

        ConditionDate += Me._extraCondition
        statsCondition += Me._extraCondition

        GlobalState.SqlText = StringTable.StringTable.GetResourceString(754768)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(754960)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(755086)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(755192)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(755292)

        Dim today As String = Format(Now(), StringTable.StringTable.GetResourceString(755412))
        If today <> Me.StartDateTextBox().Text Then
            tableClause = StringTable.StringTable.GetResourceString(755436)
        Else
            tableClause = StringTable.StringTable.GetResourceString(755492)
        End If

        GlobalState.SqlText += tableClause & statsCondition
        Me._backgroundStatsKey = GlobalState.SqlText

        GlobalState.SqlText = Me._sqlHeader & tableClause & ConditionDate & Me._orderClause
        If Me.GetCheckBoxOne().Checked Then
            GlobalState.SqlText += StringTable.StringTable.GetResourceString(755552) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(755588) & Command
        Else
        End If


        Me._dataQuery = GlobalState.SqlText

    End Sub


End Class
End Namespace
