Namespace ZENNENO
Partial Public Class Frm_01_가상계좌_대리점_상점_기사충전하기
    Inherits Form


    Private Sub OnAgencySearchKeyDown(sender As Object, e As KeyEventArgs) Handles DriverAgencySearchTextBox.KeyDown
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            _lastAgencySearch = GetDriverAgencySearchTextBox.Text.Trim
            기사_대리점_검색내역_옮기기()
        Else
            If GetDriverAgencySearchTextBox.Text.Length > 1 Or (e.KeyCode = Keys.Enter And GetDriverAgencySearchTextBox.Text.Trim <> "") Then
                If _lastAgencySearch <> GetDriverAgencySearchTextBox.Text.Trim Then
                    _lastAgencySearch = GetDriverAgencySearchTextBox.Text.Trim
                    기사_대리점_검색내역_옮기기()
                End If
            End If
        End If
    End Sub
    Sub 기사_대리점_검색내역_옮기기()
        GetDriverGrid.VirtualMode = True
        GetDriverGrid.SuspendLayout()
        Dim 검색작업1 As String = ""
        Dim 검색작업2 As String = ""
        If GetDriverAgencySearchTextBox.Text.Trim <> "" Then 검색작업1 = "S_대리점명 like '%" & SqlQuote(System.Text.RegularExpressions.Regex.Replace(GetDriverAgencySearchTextBox.Text.Trim, "[\[\]*%]", "[$0]")) & "%'"
        _agencyBindingSource.Filter = 검색작업1
        GetDriverGrid.DataSource = _agencyBindingSource
        GetDriverGrid.ResumeLayout()

    End Sub

    Private Sub OnDriverSearchKeyDown(sender As Object, e As KeyEventArgs) Handles DriverSearchTextBox.KeyDown

        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            _agencyFilterText = GetDriverSearchTextBox.Text.Trim
            기사_검색내역_옮기기()
        Else
            If GetDriverSearchTextBox.Text.Length > 1 Or (e.KeyCode = Keys.Enter And GetDriverSearchTextBox.Text.Trim <> "") Then
                If _agencyFilterText <> GetDriverSearchTextBox.Text.Trim Then
                    _agencyFilterText = GetDriverSearchTextBox.Text.Trim
                    기사_검색내역_옮기기()
                End If
            End If
        End If
    End Sub
    Sub 기사_검색내역_옮기기()
        GetRecordGrid.VirtualMode = True
        GetRecordGrid.SuspendLayout()
        Dim 검색작업1 As String = ""
        Dim 검색작업2 As String = ""
        If GetDriverSearchTextBox.Text.Trim <> "" Then 검색작업1 = "S_기사명 like '%" & SqlQuote(System.Text.RegularExpressions.Regex.Replace(GetDriverSearchTextBox.Text.Trim, "[\[\]*%]", "[$0]")) & "%'"
        _driverBindingSource.Filter = 검색작업1
        GetRecordGrid.DataSource = _driverBindingSource
        GetRecordGrid.Columns(0).Width = 350
        GetRecordGrid.ClearSelection()
        GetRecordGrid.ResumeLayout()
    End Sub

    Private Sub OnFormLoad2(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnDriverGridLoad(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnDriverSearchCleared(sender As Object, e As EventArgs) Handles AgentEditButton.Click
        GetDriverSearchTextBox.Text = ""
        기사_검색내역_옮기기()
    End Sub

    Private Sub OnAgencyGridCellClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub OnSendAgencyGridLoad(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnSendAgencySearchKeyDown(sender As Object, e As KeyEventArgs) Handles SearchTextBox.KeyDown
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            _driverFilterText = SearchTextBox.Text.Trim
            보낼대리점_검색내역_옮기기()
        Else
            If SearchTextBox.Text.Length > 1 Or (e.KeyCode = Keys.Enter And SearchTextBox.Text.Trim <> "") Then
                If _driverFilterText <> SearchTextBox.Text.Trim Then
                    _driverFilterText = SearchTextBox.Text.Trim
                    보낼대리점_검색내역_옮기기()
                End If
            End If
        End If
    End Sub

    Sub 보낼대리점_검색내역_옮기기()
        HistoryGrid.VirtualMode = True
        HistoryGrid.SuspendLayout()
        Dim 검색작업1 As String = ""
        Dim 검색작업2 As String = ""
        If SearchTextBox.Text.Trim <> "" Then 검색작업1 = "S_대리점명 like '%" & SqlQuote(System.Text.RegularExpressions.Regex.Replace(SearchTextBox.Text.Trim, "[\[\]*%]", "[$0]")) & "%'"
        _sendAgencyBindingSource.Filter = 검색작업1
        HistoryGrid.DataSource = _sendAgencyBindingSource
        HistoryGrid.Columns(0).Width = 350
        HistoryGrid.ClearSelection()
        HistoryGrid.ResumeLayout()
    End Sub

    Private Sub OnSendAgencySearchCleared(sender As Object, e As EventArgs) Handles SaveButton.Click
        SearchTextBox.Text = ""
        보낼대리점_검색내역_옮기기()
    End Sub

    Private Sub OnAgencyGridMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles HistoryGrid.CellMouseDown
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
        Else
            _chargeMode = StringTable.StringTable.GetResourceString(36006)
            _selectedCode = HistoryGrid.Rows(e.RowIndex).Cells(0).Value.ToString.Trim
            If _selectedCode = AppGlobals.GlobalState.DatabaseName Then
                GetNoticeLabel.Text = ""
                TargetDetailTextBox.Text = ""
            Else
                GetNoticeLabel.Text = _selectedCode
                TargetDetailTextBox.Text = "상점 선택하세요."
                _savedAccount = ""
                _driverKey = ""
            End If
        End If
    End Sub

    Private Sub OnAgencyGridSelected(sender As Object, e As DataGridViewCellMouseEventArgs) Handles ShopGrid.CellMouseClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
        Else
            _chargeMode = StringTable.StringTable.GetResourceString(36030)
            TitleLabel.Text = StringTable.StringTable.GetResourceString(36038)
            _backupStoreCode = GetShopGrid.Rows(e.RowIndex).Cells(0).Value.ToString.Trim
            GetNoticeLabel.Text = _backupStoreCode
            _selectedCode = _backupStoreCode
            _savedAccount = ""
            _driverKey = ""
            TargetDetailTextBox.Text = ""
            해당_상점읽어오기(_backupStoreCode, 0)
        End If
    End Sub

    Private Sub OnDriverGridSelected(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DriverGrid.CellMouseClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
        Else
            _chargeMode = StringTable.StringTable.GetResourceString(36048)
            TitleLabel.Text = StringTable.StringTable.GetResourceString(36056)
            _backupAmount = GetDriverGrid.Rows(e.RowIndex).Cells(0).Value.ToString.Trim
            GetNoticeLabel.Text = _backupAmount
            _selectedCode = _backupAmount
            _savedAccount = ""
            _driverKey = ""
            TargetDetailTextBox.Text = ""
            해당_기사읽어오기(_backupAmount, 0)
        End If
    End Sub

    Private Sub OnAgencySubGridSelected(sender As Object, e As DataGridViewCellMouseEventArgs) Handles ResultsGrid.CellMouseClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
        Else
            _chargeMode = StringTable.StringTable.GetResourceString(36066)
            TitleLabel.Text = StringTable.StringTable.GetResourceString(36074)
            _selectedCode = _backupStoreCode
            _savedAccount = ResultsGrid.Rows(e.RowIndex).Cells(0).Value.ToString.Trim
            TargetDetailTextBox.Text = _savedAccount
            _driverKey = ""
        End If
    End Sub

    Private Sub OnDriverGridCellClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub OnDriverSubGridSelected(sender As Object, e As DataGridViewCellMouseEventArgs) Handles RecordGrid.CellMouseClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
        Else
            _chargeMode = StringTable.StringTable.GetResourceString(36084)
            TitleLabel.Text = StringTable.StringTable.GetResourceString(36092)
            _selectedCode = _backupAmount
            _driverKey = GetRecordGrid.Rows(e.RowIndex).Cells(0).Value.ToString.Trim
            _savedAccount = ""
            TargetDetailTextBox.Text = _driverKey
        End If
    End Sub

    Private Sub OnAgencyGridCellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub OnConfirmChargeClick(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        RefreshTimer.Stop()
        Dim 역글내역 As Long = CLng(Fix(AmountInput.TextNoComma))
        If 역글내역 <= 0 Then
            MsgBox("충전금액을 확인해주세요.", vbCritical)
            RefreshTimer.Start()
            Exit Sub
        End If
        If 역글내역 + _balanceAmount > _balanceLimit And 역글내역 > 0 Then
            MsgBox("출금가능금액을  확인해주세요." & vbCrLf & "충전하고자 하는금액:" & Format(역글내역, "#,##0원") & vbCrLf & "이미 충전되어진금액:" & Format(_balanceAmount, "#,##0원") & vbCrLf & "일회최대한계금액:" & Format(_balanceLimit, "#,##0원") & vbCrLf & "추가 출금 가능금액:" & Format(_balanceLimit - _balanceAmount, "#,##0원"), vbCritical, "일회출금한계초과")
            RefreshTimer.Start()
            Exit Sub
        End If
        If _selectedCode Is Nothing OrElse _selectedCode.Trim = "" Then
            MsgBox("사업자번호가 선택되지 않았습니다.", vbCritical)
            RefreshTimer.Start()
            Exit Sub
        End If
        Select Case _chargeMode
            Case StringTable.StringTable.GetResourceString(36482)
                RefreshTimer.Start()
                Exit Sub
            Case StringTable.StringTable.GetResourceString(36492)
                _selectedCode = _backupStoreCode
                TargetDetailTextBox.Text = _savedAccount
                _driverKey = ""
            Case StringTable.StringTable.GetResourceString(36500)
                _selectedCode = _backupStoreCode
                TargetDetailTextBox.Text = _driverKey
                _savedAccount = ""
            Case Else
                RefreshTimer.Start()
                Exit Sub
        End Select
        AppGlobals.GlobalState.암호 = ""
        frm_사용자암호입력.ShowDialog()
        Dim 최고암호 As String = DataAccess2.ServerRegistry.Server01.GetOneValue("select 암호 from set_admin where 거래처 = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'")
        If AppGlobals.GlobalState.관리자로그인 = True Then
            If AppGlobals.GlobalState.암호 = 최고암호 Then
            Else
                MsgBox("암호가 맞지 않습니다.", vbCritical)
                AmountInput.Text = ""
                RefreshTimer.Start()
                Exit Sub
            End If
        Else
            If AppGlobals.GlobalState.암호 = 최고암호 Then
            Else
                MsgBox("암호가 맞지 않습니다.", vbCritical)
                AmountInput.Text = ""
                RefreshTimer.Start()
                Exit Sub
            End If
        End If
        충전시행_20250318()
        AmountInput.Text = ""
        기본내용읽기()
        RefreshTimer.Start()
        ResultsGrid.ClearSelection()
    End Sub
End Class
End Namespace
