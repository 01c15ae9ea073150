' Runs the dealer administrator form's actions for moving a dispatch slip between states, along
' with buttons that open the settings, driver, search and mobile dialogs and the driver form
' loader. The slip actions are completing an assigned slip, closing a running one and cancelling
' an assignment. Each one sets _isMonitoring and calls 감시상태변경, checks the state code in
' _rowValues(24) and _slipNumber, and writes an action tag into _rowValues(1) before calling
' 전표내용변경20191010. When that call succeeds, the action updates WanChachange_String on Server01 and
' notifies ItemNotifier, then runs 부분전표가들어왔을경우처리 and clears monitoring. Shared state lives in the
' form's fields and in AppGlobals.GlobalState.
Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays False until the first InitializeDriverForm call, and picks between the first-time
    ''' setup branch and the reinitialise branch.
    ''' </summary>
    Dim _driverFormLoaded As Boolean
    ''' <summary>
    ''' Leaves at once unless AutoStart is True, then applies the permission gate and the cash lock
    ''' before showing frmDealerSettings modally.
    ''' </summary>
    Private Sub OnSettingsClick2(e As Object, g As EventArgs)

        If AppSettings.Defaults.AutoStart = False Then

            Exit Sub

        End If

        ' An adminGrade 1 user with companyPermission 0 is asked for permission once, and
        ' permission is checked again; if it is still 0 the method shows the error and stops.
        If AppGlobals.GlobalState.adminGrade = 1 Then
            If AppGlobals.GlobalState.companyPermission = 0 Then
                대리점권한설정_사용자입력하기()
                If AppGlobals.GlobalState.companyPermission = 0 Then
                    MsgBox(변수_권한없슴메세지_대리점, MsgBoxStyle.Critical, 변수_권한없슴타이틀_대리점)
                    Exit Sub
                End If

            End If

        End If


        If AppSettings.Defaults.AutoStart = False Then
            If App.DataAccess.ReportBuilder.ItemTotal <> 1 Then

                Exit Sub

            End If

        End If

        ' From here, errors from the dialog or the refresh are passed over.
        On Error Resume Next
        If AppGlobals.GlobalState.dealCashLocked = True Then
            Exit Sub
        End If

        My.Forms.frmDealerSettings.ShowDialog()
        ' Runs after the modal dialog closes, so the item list reflects any settings change.
        ItemNotification.ItemNotifier.RefreshItems()

    End Sub

    ''' <summary>
    ''' Completes a slip whose state code is 2. Monitoring is switched on for the whole action, and
    ''' every exit path switches it back off.
    ''' </summary>
    Private Sub OnAssignClick(e As Object, g As EventArgs)
        On Error Resume Next
        _isMonitoring = True
        Me.감시상태변경()

        Dim slipState As Integer
        ' Val turns the column text into a number; empty or non-numeric text gives 0, which fails
        ' the state check.
        slipState = Val(_rowValues(24))

        If slipState <> 2 Then
            MsgBox(변수_입력내용에러_대리점 & vbCrLf & "배차중인지 확인하시기 바랍니다", MsgBoxStyle.Critical)
            _isMonitoring = False
            Me.감시상태변경()
            Exit Sub
        End If


        ' A slip number of 0 means no slip is selected.
        If _slipNumber = 0 Then
            MsgBox("전표번호가 없습니다", MsgBoxStyle.Critical)
            _isMonitoring = False
            Me.감시상태변경()
            Exit Sub
        End If


        Me.FilterGroupBox.Visible = False

        ' Tags the row with the action name before the save call.
        _rowValues(1) = "FixWance"

        AppGlobals.GlobalState.retryCount = 0
        ' Set only around the save and cleared again afterwards, whatever the outcome.
        _hasExtraFields = True
        Dim currentTime As String
        ' On a successful save, the method stamps the request status, zeroes both notifier values
        ' and looks up the driver record into SecondaryValue before notifying.
        If Me.전표내용변경20191010("완차 완료") = True Then
            DataAccess2.ServerRegistry.Server01.ExecuteSQL("UPDATE Talmetra_WantJucha_Table set WanChachange_String = '완차요청완료' WHERE Talmetra_wjuchaid =" & CStr(_slipNumber))
            ItemNotification.ItemNotifier.PendingOverride = 0
            ItemNotification.ItemNotifier.SecondaryValue = 0
            해당기사_REC_읽어오기_20191010(AppGlobals.GlobalState.branchName, AppGlobals.GlobalState.currentSlipNo, ItemNotification.ItemNotifier.SecondaryValue)

            ' The timestamp comes from the server clock after the save.
            currentTime = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2
            ' When the current slip number equals the original one, only the matching item is
            ' notified; otherwise the named item is notified as well.
            If AppGlobals.GlobalState.currentSlipNo = AppGlobals.GlobalState.originalSlipNo Then
                ItemNotification.ItemNotifier.NotifyMatchingItemSecondary(currentTime)
            Else
                ItemNotification.ItemNotifier.NotifyMatchingItemSecondary(currentTime)
                ItemNotification.ItemNotifier.NotifyNamedItem(currentTime)
            End If
        Else
            ' A failed save only shows the message; cleanup and the monitoring reset below still
            ' run.
            MsgBox("출금처리중 오류가 발생했습니다." & vbCrLf & "DB 접속상태를 확인하시기 바랍니다", MsgBoxStyle.Critical)
        End If

        _hasExtraFields = False
        Me.부분전표가들어왔을경우처리()

        _isMonitoring = False
        Me.감시상태변경()


    End Sub

    ''' <summary>
    ''' Closes a running slip (state code 3) with tag "CloseWance". Unlike OnAssignClick, it reads
    ''' the server time before saving and leaves _hasExtraFields alone.
    ''' </summary>
    Private Sub OnReassignClick(e As Object, g As EventArgs)

        On Error Resume Next
        _isMonitoring = True
        Me.감시상태변경()

        Dim slipState As Integer
        slipState = Val(_rowValues(24))

        If slipState <> 3 Then
            MsgBox("운행중인 전표만 처리가능합니다." & vbCrLf & "확인후 처리하시기 바랍니다", MsgBoxStyle.Critical)
            _isMonitoring = False
            Me.감시상태변경()
            Exit Sub
        End If


        If _slipNumber = 0 Then
            MsgBox("전표번호가 없습니다: 111", MsgBoxStyle.Critical)
            _isMonitoring = False
            Me.감시상태변경()
            Exit Sub
        End If

        Dim currentTime As String
        currentTime = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2

        Me.FilterGroupBox.Visible = False

        _rowValues(1) = "CloseWance"

        AppGlobals.GlobalState.retryCount = 0
        If Me.전표내용변경20191010("완료") = True Then
            DataAccess2.ServerRegistry.Server01.ExecuteSQL("UPDATE Talmetra_WantJucha_Table set WanChachange_String = '완차요청완료' WHERE Talmetra_wjuchaid =" & CStr(_slipNumber))
            ItemNotification.ItemNotifier.PendingOverride = 0
            ItemNotification.ItemNotifier.SecondaryValue = 0
            ' Same slip: the record id is looked up locally. Different slip: LoadSecondaryValue
            ' fills SecondaryValue, which is then passed to NotifyNamedItemWithValue.
            If AppGlobals.GlobalState.currentSlipNo = AppGlobals.GlobalState.originalSlipNo Then
                해당기사_REC_읽어오기_20191010(AppGlobals.GlobalState.branchName, AppGlobals.GlobalState.currentSlipNo, ItemNotification.ItemNotifier.SecondaryValue)
                ItemNotification.ItemNotifier.NotifyMatchingItemSecondary(currentTime)
            Else
                ItemNotification.ItemNotifier.LoadSecondaryValue(AppGlobals.GlobalState.currentSlipNo, AppGlobals.GlobalState.branchName)
                ItemNotification.ItemNotifier.NotifyMatchingItemSecondary(currentTime)
                ItemNotification.ItemNotifier.NotifyNamedItemWithValue(currentTime, ItemNotification.ItemNotifier.SecondaryValue)
            End If

        Else
            MsgBox("출금처리중 오류가 발생했습니다.: 14" & vbCrLf & "DB 접속상태를 확인하시기 바랍니다", MsgBoxStyle.Critical)
        End If

        Me.부분전표가들어왔을경우처리()

        _isMonitoring = False
        Me.감시상태변경()


    End Sub

    ''' <summary>
    ''' Sets the ByRef result to a driver id, or to 0 when nothing is found. When the second
    ''' argument equals DatabaseName, the method scans GetItemsGrid2 for the first row whose trimmed
    ''' name and firm match; otherwise it queries the server.
    ''' </summary>
    Public Sub 해당기사_REC_읽어오기_20191010(s기사명, S해당기사_대리점명, ByRef GL_배정기사_RECNO)

        ' Cleared first so that a failed search leaves 0.
        GL_배정기사_RECNO = 0
        If S해당기사_대리점명 = AppGlobals.GlobalState.DatabaseName Then
            If GetItemsGrid2.RowCount > 0 Then
                For i As Integer = 0 To GetItemsGrid2.RowCount - 1
                    If s기사명.Trim = Me.GetItemsGrid2.Rows(i).Cells("Talmetra_mdriver_name").Value.ToString.Trim And _
                        S해당기사_대리점명.Trim = Me.GetItemsGrid2.Rows(i).Cells("Talmetra_mdriver_firm_name").Value.ToString.Trim Then
                        GL_배정기사_RECNO = GetItemsGrid2.Rows(i).Cells("Talmetra_mdriverid").Value
                        Exit For
                    End If
                Next
            End If
        Else
            Dim sqlText As String
            ' Single quotes are doubled so a value like O'Neil becomes 'O''Neil' inside the SQL
            ' literal.
            sqlText = "select Talmetra_mdriverid from Talmetra_mdriver_Table where Talmetra_mdriver_name = '" & Replace(CStr(s기사명), "'", "''") & "' and Talmetra_mdriver_firm_name = '" & Replace(CStr(S해당기사_대리점명), "'", "''") & "'"

            Try
                ' A query exception is caught and gives 0; Val also gives 0 for a non-numeric
                ' result.
                GL_배정기사_RECNO = Val(DataAccess2.ServerRegistry.Server01.GetOneValue(sqlText))
            Catch ex As Exception
                GL_배정기사_RECNO = 0
            End Try
        End If


    End Sub


    ''' <summary>
    ''' Cancels an assignment in state 2 after a Yes/No confirmation and a slip number check. It
    ''' then re-reads the state from the server and saves only if the state is still 2.
    ''' </summary>
    Private Sub OnCancelAssignClick(e As Object, g As EventArgs)

        On Error Resume Next
        _isMonitoring = True
        Me.감시상태변경()


        Dim slipState As Integer
        slipState = Val(_rowValues(24))

        If slipState <> 2 Then
            MsgBox("배차중인 전표만 가능합니다." & vbCrLf & "다시 확인하시기 바랍니다", MsgBoxStyle.Critical)
            _isMonitoring = False
            Me.감시상태변경()
            Exit Sub
        End If

        If MsgBox(AppGlobals.GlobalState.branchName & "님 출금(미수) - 취소 하시겠습니까?", MsgBoxStyle.YesNo) = vbNo Then

            _isMonitoring = False
            Me.감시상태변경()

            Exit Sub
        End If


        If _slipNumber = 0 Then
            MsgBox("선택하신 전표번호가 없습니다." & vbCrLf & "다시 확인하시기 바랍니다", MsgBoxStyle.Critical)
            _isMonitoring = False
            Me.감시상태변경()
            Exit Sub
        End If


        Dim reader As SqlClient.SqlDataReader = Nothing
        Dim connection As New SqlClient.SqlConnection
        Dim sqlText As String

        On Error Resume Next

        sqlText = "SELECT Talmetra_wjucha_state_complete FROM Talmetra_WantJucha_Table "
        sqlText = sqlText & "WHERE Talmetra_wjuchaid =" & CStr(_slipNumber)

        DataAccess2.ServerRegistry.Server01.GetReader(connection, sqlText, reader)
        ' If no row comes back, slipState keeps the 2 from the grid check and the cancellation
        ' proceeds.
        If reader.Read Then
            slipState = Val(reader.Item("Talmetra_wjucha_state_complete"))
        End If
        reader.Close()
        connection.Close()

        If slipState = 2 Then

            Me.전표배정취소저장하기(slipState)

        Else
            ' Any other server state just ends monitoring, with no message.
            _isMonitoring = False
            Me.감시상태변경()
        End If



    End Sub

    ''' <summary>
    ''' Refuses when more than 24 hours have passed since _lastCheckDate by server time. Otherwise
    ''' it rewrites the row fields for the cancel tag and saves.
    ''' </summary>
    Public Sub 전표배정취소저장하기(I배정종류 As Integer)
        Dim strTgt As String
        Dim strSubTgt As String
        Dim commissionValue As Long

        strTgt = ""
        commissionValue = 0
        strSubTgt = ""
        strTgt = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2

        Dim lastCheck As String
        lastCheck = Me._lastCheckDate
        ' DateDiff("h") counts hour boundaries crossed: 10:59 to 11:00 the next day gives 25,
        ' which is refused, while exactly 24 is allowed.
        If DateDiff("h", lastCheck, strTgt) > 24 Then
            MsgBox("기사배정, 접수취소가 불가능합니다" & vbCrLf & "실무자에게 문의하기 바랍니다", MsgBoxStyle.Critical)
            _isMonitoring = False
            Me.감시상태변경()
        Else

            _dealerCode2 = _rowValues(5)
            _commissionAmount = Val(_rowValues(11))
            commissionValue = _commissionAmount
            _rowValues(1) = "EWanceGaeBach"
            _rowValues(3) = strTgt


            ' dispatchProcType becomes 1 either way; a non-positive column 22 is also forced to
            ' "1".
            If Val(_rowValues(22)) > 0 Then
                AppGlobals.GlobalState.dispatchProcType = 1
            Else
                _rowValues(22) = "1"
                AppGlobals.GlobalState.dispatchProcType = 1
            End If

            If Trim(_rowValues(12)) = "" Then
                _rowValues(12) = AppGlobals.GlobalState.DatabaseName
            End If

            ' Appends DatabaseName, the dealer code and a comma, so "" with "A" and "D01" becomes
            ' "AD01,".
            _rowValues(9) = _rowValues(9) & AppGlobals.GlobalState.DatabaseName & _rowValues(5) & ","

            _dayDifference = 0
            AppGlobals.GlobalState.isReceivingNow = True
            ' On success, the method stores the cancel status and notifies all items with the same
            ' server timestamp.
            If 전표내용변경20191010("배차및완료취소") = True Then
                DataAccess2.ServerRegistry.Server01.ExecuteSQL("UPDATE Talmetra_WantJucha_Table set WanChachange_String = '완차취소요청완료' WHERE Talmetra_wjuchaid =" & CStr(_slipNumber))
                ItemNotification.ItemNotifier.NotifyItems(strTgt)
            Else

                MsgBox("전표내용 변경중 오류가 발생했습니다." & vbCrLf & "다시 한번 시도해 보시기 바랍니다", MsgBoxStyle.Critical)
            End If
            Me.부분전표가들어왔을경우처리()

            _isMonitoring = False
            Me.감시상태변경()
        End If

    End Sub

    ''' <summary>
    ''' On Yes, the method parses the comma-free text as an Integer. A parse failure restores the
    ''' global value and returns without saving; a success updates the global value and persists it.
    ''' On No, only the text is restored.
    ''' </summary>
    Private Sub OnWaitTimeChanged(e As Object, g As EventArgs)

        If MsgBox("원클릭 가배정 허용시간을 변경하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Try
                Me._assignTimeLimit = CInt(Me.GetTentativeAssignTimeInput.TextNoComma)
            Catch ex As Exception
                Me.GetTentativeAssignTimeInput.Text = AppGlobals.GlobalState.oneClickMaxMinutes
                Exit Sub
            End Try
            AppGlobals.GlobalState.oneClickMaxMinutes = Me._assignTimeLimit
            Me.기사_원클릭가배정허용시간_저장하기(Me._assignTimeLimit)
        Else

            Me.GetTentativeAssignTimeInput.Text = AppGlobals.GlobalState.oneClickMaxMinutes

        End If

    End Sub


    ''' <summary>
    ''' Calls BuildReportText with kind 3 and reads back the text and amount. Non-blank text fills
    ''' the memo, stores the amount and shows it with thousands separators, for example 12000 as
    ''' "차감형태:12,000".
    ''' </summary>
    Public Sub 기사_추가_출금_옵션읽어오기()
        Dim optionText As String = ""
        Dim optionKind As Integer = 3
        Dim optionAmount As Long = 0

        App.DataAccess.ReportBuilder.BuildReportText(_driverCode, optionKind, optionText, optionAmount)

        If optionText.Trim.Length > 0 Then
            Me.GetMemoTextBox.Text = optionText
            Me._selectedDriverId = optionAmount
            Me.GetSearchButton.Text = "차감형태:" & Format(optionAmount, "###,##0")

        Else
            Me.GetMemoTextBox.Text = ""
            Me.GetSearchButton.Text = "차감형태 --------------"
        End If
    End Sub

    ''' <summary>
    ''' Hides panel three before showing the driver management dialog modally.
    ''' </summary>
    Private Sub OnOpenDialogClick(e As Object, g As EventArgs)
        Me.GetPanelThree.Visible = False
        My.Forms.frmDriverManagement.ShowDialog()

    End Sub


    Private Sub OnUnusedClick(e As Object, g As EventArgs)

    End Sub


    ''' <summary>
    ''' Shows statistics for the current row's record id, and shows the deduction history only when
    ''' one of the four settlement columns is positive.
    ''' </summary>
    Public Sub 상점내용보기()

        On Error Resume Next

        기사상점통계내역보기_20160426(Me.ItemGrid.CurrentRow.Cells("Talmetra_mdriver_RECNO").Value.ToString, "")


        If Me.ItemGrid.CurrentRow.Cells("Talmetra_card_jungsan").Value > 0 Or _
            Me.ItemGrid.CurrentRow.Cells("Talmetra_dongbu_jungsan").Value > 0 Or _
            Me.ItemGrid.CurrentRow.Cells("Talmetra_jaewon_jungsan").Value > 0 Or _
            Me.ItemGrid.CurrentRow.Cells("Talmetra_tong_jungsan").Value > 0 Then
            일차감_월차감_콜당차감내역보기(Me.ItemGrid.CurrentRow.Cells("Talmetra_mdriver_RECNO").Value.ToString)
        End If

    End Sub


    ''' <summary>
    ''' On the first call, the "전체" and "소속대리점없슴" firm selections load the dealer list; any other
    ''' selection fixes the region combo to DatabaseName and disables it. Later calls reinitialise
    ''' the form instead.
    ''' </summary>
    Private Sub InitializeDriverForm()

        If _driverFormLoaded = False Then
            _driverFormLoaded = True
            If AppGlobals.GlobalState.selectedFirmName = "전체" Then
                Me.기사_대리점읽어오기()
            ElseIf AppGlobals.GlobalState.selectedFirmName = "소속대리점없슴" Then
                Me.기사_대리점읽어오기()
            Else
                Me.GetComboBoxRegion.Text = AppGlobals.GlobalState.DatabaseName
                Me.GetComboBoxRegion.Enabled = False
            End If
            Me.기사_기본자료읽기()
            Me.기사_입력항목을clear하기()
            Me.GetTextBoxName.Enabled = False
            Me.기사_콜_지연표시_구분하기()
        Else
            Me.기사_기본폼을_초기화한다()
            Me.기사_기본자료읽기()
            Me.기사_입력항목을clear하기()
            Me.SaveButton2.Focus()
            Me.기사_콜_지연표시_구분하기()
        End If

        ' Both branches finish with the region combo showing DatabaseName.
        If Me.GetComboBoxRegion.Text = AppGlobals.GlobalState.DatabaseName Then
        Else
            Me.GetComboBoxRegion.Text = AppGlobals.GlobalState.DatabaseName
        End If

    End Sub

    ''' <summary>
    ''' Resets the search dialog to an empty search view before showing it.
    ''' </summary>
    Private Sub OnOpenSearchClick(e As Object, g As EventArgs)
        Me.GetPanelThree.Visible = False
        My.Forms.frmDriverSearch.SearchPanel.Visible = True
        My.Forms.frmDriverSearch.SearchTextBox.Text = ""
        My.Forms.frmDriverSearch.ResultPanel.Visible = False
        My.Forms.frmDriverSearch.ShowDialog()

    End Sub

    ''' <summary>
    ''' This handler and the next two all open the same permission input.
    ''' </summary>
    Private Sub OnAuthorityClick(e As Object, g As EventArgs)
        대리점권한설정_사용자입력하기()
    End Sub

    Private Sub OnAuthorityMenuClick(e As Object, g As EventArgs)
        대리점권한설정_사용자입력하기()
    End Sub

    Private Sub OnAuthorityButtonClick(e As Object, g As EventArgs)
        대리점권한설정_사용자입력하기()
    End Sub

    ''' <summary>
    ''' Resets mobileCopyMode to 0 before opening the mobile access dialog.
    ''' </summary>
    Private Sub OnResetAndShowClick(e As Object, g As EventArgs)

        AppGlobals.GlobalState.mobileCopyMode = 0
        My.Forms.frmMobileAccess.ShowDialog()

    End Sub


End Class
End Namespace
