Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Private _assignerType As Integer

    Private Sub SaveDispatchStatus(sender As Object, e As EventArgs)
        If MsgBox(StringTable.StringTable.GetResourceString(728552) & AppGlobals.GlobalState.branchName & StringTable.StringTable.GetResourceString(728568) & RowRemarkText & StringTable.StringTable.GetResourceString(728588), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        Else
            _isMonitoring = False
            감시상태변경()
            Return
        End If
        On Error Resume Next

        _isMonitoring = True
        감시상태변경()

        If _assignerType = 2 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(728636), MsgBoxStyle.Critical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If

        If _assignMode < 2 Then
            MsgBox(StringTable.StringTable.GetResourceString(728704), MsgBoxStyle.Critical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If

        Dim 쿼리문의 As String = ""
        Dim 시간변경 As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime2()

        Select Case _assignMode
            Case 1, Is > 2
                쿼리문의 = StringTable.StringTable.GetResourceString(728782)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(728822)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(728868)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(728918)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(728946)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(728982)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729010)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729060)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729136) + _dealerCode + StringTable.StringTable.GetResourceString(729276)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729284)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729316) + CStr(_slipNumber2) + StringTable.StringTable.GetResourceString(729356)
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(쿼리문의) = 1 Then
                End If
            Case 2
                쿼리문의 = StringTable.StringTable.GetResourceString(729364)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729404)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729450)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729500)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729528)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729564)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729592)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729642)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729718) + _dealerCode + StringTable.StringTable.GetResourceString(729858)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729866)
                쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729898) + CStr(_slipNumber2) + StringTable.StringTable.GetResourceString(729938)
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(쿼리문의) = 1 Then
                End If
                If _dealerCode.Length = 7 And _dealerCode.Trim <> "" Then
                    쿼리문의 = StringTable.StringTable.GetResourceString(729946)
                    쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(729986)
                    쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(730034) + _dealerCode + StringTable.StringTable.GetResourceString(730178)
                    쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(730186)
                    쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(730218)
                    쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(730246)
                    쿼리문의 = 쿼리문의 + StringTable.StringTable.GetResourceString(730290) + _dealerCode + StringTable.StringTable.GetResourceString(730330)
                    If DataAccess2.ServerRegistry.Database.ExecuteSQL(쿼리문의) = 1 Then
                    End If
                    Call DataAccess2.ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(730422))
                Else

                End If

                ItemNotification.ItemNotifier.NotifyItems(시간변경)
            Case Else
                Return
        End Select

        _callWaitState = 0
        전표가들어왔을경우_2023()
    End Sub

    Private Sub OnGridCellClick2(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub AssignSlipFromGrid(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim sn As Integer
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            Return
        End If

        If _isAssigning2 = True Then
            Return
        End If

        _clickCount = 0
        _cellClicked = True
        _isMonitoring = True
        _isAssigning2 = True

        If DataAccess2.ServerRegistry.Database.GetOneValue(StringTable.StringTable.GetResourceString(730584) + CStr(_slipNumber2) + StringTable.StringTable.GetResourceString(730654)).CompareTo(StringTable.StringTable.GetResourceString(730690)) > 0 Then
        Else
            _isAssigning2 = False
            Return
        End If

        If Val(_slipNumber2) < 1 Then
            _isAssigning2 = False
            Return
        End If

        If _dealerCode <> "" And _dealerCode.Length = 7 And _dealerCode > StringTable.StringTable.GetResourceString(730696) Then

            MsgBox(StringTable.StringTable.GetResourceString(730712), MsgBoxStyle.Critical)
            _isAssigning2 = False
            Return
        End If

        For sn = 0 To GetAccountGrid().RowCount - 1
            If GetAccountGrid().Rows(sn).Cells(StringTable.StringTable.GetResourceString(730814)).Value = _slipNumber2 Then
                Me.GetAccountGrid().CurrentCell = GetAccountGrid().Rows(sn).Cells(0)
                선택전표내용접수내용자료전달하기20141112()
                전표배정취소저장하기(2)
                Application.DoEvents()
                선택전표내용접수내용자료전달하기20141112()

                If Me.DriverCount <> StringTable.StringTable.GetResourceString(730828) Then

                    GetAccountGrid().ClearSelection()
                    Application.DoEvents()
                    선택전표내용접수내용자료전달하기20141112()
                End If

                Exit For
            End If
        Next
        _isAssigning2 = False
    End Sub

#Region "새로고침 타이머 이벤트"
    Private Sub OnRefreshTimerTick(sender As Object, e As EventArgs)
        BlinkTimer.Stop()
        Select Case AppGlobals.GlobalState.PendingCommand
            Case StringTable.StringTable.GetResourceString(730834)
                AppGlobals.GlobalState.PendingCommand = ""
                AppGlobals.GlobalState.WatchCount = 0
                AppGlobals.GlobalState.QueryText = StringTable.StringTable.GetResourceString(730844)
                AppGlobals.GlobalState.QueryText += StringTable.StringTable.GetResourceString(730886)
                AppGlobals.GlobalState.QueryText += StringTable.StringTable.GetResourceString(730922) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(730956)
                AppGlobals.GlobalState.WatchCount = Long.Parse(StringTable.StringTable.GetResourceString(730964) + DataAccess2.ServerRegistry.Database.GetOneValue(AppGlobals.GlobalState.QueryText))
                기사거리설정_표시하기_일괄()
            Case StringTable.StringTable.GetResourceString(730970)
                Dim KK As Boolean = False
                App.Configuration.RecordLoader.LoadSettingsRecord(AppGlobals.GlobalState.DatabaseName, KK)
                If KK = True Then
                    기사_콜_지연표시_구분하기()
                End If

            Case Else
                할증설정읽어오기()
                지연시간_text표시_2021()
        End Select
        대리점_패널티설정_읽어오기()

    End Sub

#End Region
    Public Sub 대리점설정_패널티표시하기_20241029()

        If AppSettings.Defaults.AutoStart Then
            GetPenaltyPanel().Visible = True
            CType(AmountInput2(), TextBox).Text = AppGlobals.GlobalState.AssignableCount
            CType(AmountInput1(), TextBox).Text = AppGlobals.GlobalState.DealerPenaltyAmount
            CType(AmountInput3(), TextBox).Text = AppGlobals.GlobalState.SharedCallPenaltyAmount
            CType(GetQuantityInput6(), TextBox).Text = AppGlobals.GlobalState.WaitingCallBonusAmount
            GetRegionComboBox5().Text = GetRegionComboBox5().Items(AppGlobals.GlobalState.SelectedDealerIndex)
            CType(GetBalanceInput(), TextBox).Text = AppGlobals.GlobalState.SelectedDealerPenaltyAmount
            CType(GetTotalInput(), TextBox).Text = AppGlobals.GlobalState.SelectedDealerSharedCallPenalty
            CType(GetDiscountInput2(), TextBox).Text = AppGlobals.GlobalState.SelectedDealerWaitingCallBonus
            ActiveCheckBox.Visible = True
        Else
            GetPenaltyPanel().Visible = False
            ActiveCheckBox.Visible = False
        End If
    End Sub

    Public Sub 대리점_패널티설정_읽어오기()
        Dim nowDate As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime()
        Dim cn As SqlClient.SqlConnection, dr As SqlClient.SqlDataReader
        Dim sql문 As String
        dr = Nothing
        cn = New SqlClient.SqlConnection
        sql문 = ""
        sql문 = StringTable.StringTable.GetResourceString(730980)
        sql문 = sql문 + StringTable.StringTable.GetResourceString(731028)
        sql문 = sql문 + StringTable.StringTable.GetResourceString(731112)
        sql문 = sql문 + StringTable.StringTable.GetResourceString(731194)
        sql문 = sql문 + StringTable.StringTable.GetResourceString(731292)
        sql문 = sql문 + StringTable.StringTable.GetResourceString(731334)
        sql문 = sql문 + StringTable.StringTable.GetResourceString(731458)
        sql문 = sql문 + StringTable.StringTable.GetResourceString(731574)
        sql문 = sql문 + StringTable.StringTable.GetResourceString(731646) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(731678)
        DataAccess2.ServerRegistry.Database.GetReader(cn, sql문, dr)
        If dr.Read Then
            AppGlobals.GlobalState.DealerPenaltyAmount = Val(StringTable.StringTable.GetResourceString(731716) & dr(StringTable.StringTable.GetResourceString(731722)))
            AppGlobals.GlobalState.AssignableCount = Val(StringTable.StringTable.GetResourceString(731744) & dr(StringTable.StringTable.GetResourceString(731750)))
            AppGlobals.GlobalState.SharedCallPenaltyAmount = Val(StringTable.StringTable.GetResourceString(731778) & dr(StringTable.StringTable.GetResourceString(731784)))
            AppGlobals.GlobalState.SelectedDealerSharedCallPenalty = Val(StringTable.StringTable.GetResourceString(731804) & dr(StringTable.StringTable.GetResourceString(731810)))
            AppGlobals.GlobalState.SelectedDealerWaitingCallBonus = Val(StringTable.StringTable.GetResourceString(731844) & dr(StringTable.StringTable.GetResourceString(731850)))
            AppGlobals.GlobalState.SelectedDealerPenaltyAmount = Val(StringTable.StringTable.GetResourceString(731880) & dr(StringTable.StringTable.GetResourceString(731886)))
        Else

        End If
        DataAccess2.ServerRegistry.Database.CloseReader(cn, dr)

        대리점설정_패널티표시하기_20241029()
    End Sub

#Region "기사콜 다중 배정"
    Private Sub OnDispatchMenuClick(sender As Object, e As EventArgs)
        On Error Resume Next
        If TypeOf sender Is ToolStripMenuItem Then
        Else
            Return
        End If
        Dim menu As ToolStripMenuItem
        menu = CType(sender, ToolStripMenuItem)
        If AppGlobals.GlobalState.logQueries Then
            Dim ownerItem As ToolStripMenuItem = CType(menu.OwnerItem, ToolStripMenuItem)
            _defaultAgentCode = ownerItem.Text
        Else
            _defaultAgentCode = AppGlobals.GlobalState.DatabaseName
        End If

        Dim con_미결성기사번호 As String = ""
        Dim con_소속사번 As Integer = 1
        con_소속사번 = 1
        con_미결성기사번호 = menu.Text

        If Me._branchCode.Length = 7 And (Me._driverStatus = StringTable.StringTable.GetResourceString(731916) Or Me._driverStatus = StringTable.StringTable.GetResourceString(731932)) Then
            Me.GetAccountGrid().ClearSelection()
            Dim sn As Integer
            For sn = 0 To Me.GetAccountGrid().RowCount - 1
                If Me.GetAccountGrid().Rows(sn).Cells(StringTable.StringTable.GetResourceString(731948)).Value.ToString = Me._branchCode Then
                    Me.GetAccountGrid().Rows(sn).Selected = True
                End If
            Next
            묶음콜_다중강제배차처리하기(con_미결성기사번호)
        Else
            기사배정하기_20230626(con_소속사번, con_미결성기사번호, _defaultAgentCode)
        End If

    End Sub

#End Region
    Private Sub CheckColumnForAllRows(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim sn As Integer
        If e.RowIndex < 0 Or e.ColumnIndex < 1 Then
            Return
        End If
        If Me.GetCustomerGrid().Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True And Me.GetCustomerGrid().Rows(e.RowIndex).Cells(0).Value.ToString = StringTable.StringTable.GetResourceString(731964) Then

            For sn = 0 To Me.GetCustomerGrid().RowCount - 1
                Me.GetCustomerGrid().Rows(sn).Cells(e.ColumnIndex).Value = True
            Next

        End If

    End Sub

    Private Sub ToggleCheckCell(sender As Object, e As DataGridViewCellEventArgs)
        If e.ColumnIndex > 0 AndAlso e.RowIndex >= 0 Then
        Else
            Return
        End If
        Dim e1 As DataGridView
        Dim Checked_Cell As System.Windows.Forms.DataGridViewCheckBoxCell
        e1 = CType(sender, DataGridView)
        Checked_Cell = CType(e1.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewCheckBoxCell)

        If Checked_Cell.Value = True Then
            Checked_Cell.Value = False
        Else
            Checked_Cell.Value = True
        End If

    End Sub

    Private Sub OnFormIdle(sender As Object, e As EventArgs)

    End Sub
End Class
End Namespace
