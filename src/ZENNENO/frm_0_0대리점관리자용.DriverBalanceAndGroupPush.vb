' Handles this form's tab switching, shows a driver's live balance and the agency balance from SQL
' tables, toggles help and balance labels, and opens option dialogs. It also saves option grids to
' folders, pushes a status message over MQTT to each driver row of the agency, and cycles a
' shared-message label. The tab handler, the balance reader and the help panel all branch on
' AppSettings.Defaults.RetryCount. The shared-view toggle flips the sign of _selectedRowIndex
' before redrawing, and that sign decides which text the label shows.
Imports System.Data.SqlClient
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Shown by 공유보기표시하기_20190405 when the index is positive or no names are selected.
    ''' </summary>
    Dim 마지막메세지 As String

    Private Sub OnSelectionChanged(sender As Object, e As EventArgs)
        ' Set before the Select, so any tab change leaves ServerPort at 3.
        AppSettings.Defaults.ServerPort = 3
        Select Case GetMainTabControl().SelectedIndex
            Case 0
            Case 2
                GetCountLabel4().Text = "(D)추가지출 클릭 되었습니다."
                ' Tab 2 needs _driverCode; when it is empty the user is warned and sent back to
                ' tab 0.
                If _driverCode = "" Then
                    MsgBox("사용자 ID 가 없음 : 프로그램을 재실행 하시기 바랍니다.")
                    Application.DoEvents()
                    GetMainTabControl().SelectedIndex = 0
                    Exit Sub
                End If
                ' With RetryCount above zero the connection settings are filled: ProxyHost from
                ' DatabaseName, ProxyPassword from _driverCode, and region, version and user
                ' cleared. Otherwise the tab reverts to 0 and usage guidance is shown.
                If AppSettings.Defaults.RetryCount > 0 Then
                    AppSettings.Defaults.ServerRegion = ""
                    AppSettings.Defaults.ServerVersion = ""
                    AppSettings.Defaults.ServerPort = 3
                    AppSettings.Defaults.UseSecureConnection = IsProcessed
                    AppSettings.Defaults.ProxyHost = AppGlobals.GlobalState.DatabaseName
                    AppSettings.Defaults.ProxyUser = ""
                    AppSettings.Defaults.ProxyPassword = _driverCode
                    Application.DoEvents()
                Else
                    GetMainTabControl().SelectedIndex = 0
                    MsgBox("추가지출 적용 방법 : 상단 맨우측 월별, 날짜별 선택후 해당 날짜의 '추가지출' 누르면 됨 ", vbCritical, "안내")
                    Exit Sub
                End If
            Case 1
            Case 4
                ' Tab 4 copies the current values of the other panel's fields into the matching
                ' fields of this tab.
                GetViewComboBox().Text = ComboBox5.Text
                GetRemarksTextBox2().Text = TextBox1.Text
                GetRemarksHint().Text = HintTextBox.Text
                GetTypeComboBox2().Text = ComboBox7.Text
                GetNameTextBox2().Text = TextBox3.Text
                GetMonthComboBox().Text = ComboBox6.Text
                GetYearComboBox().Text = ComboBox4.Text
                txt대출관리_CVC.Text = ComboBox22.Text
                GetStatusComboBox().Text = ComboBox32.Text
                txt대출관리_금액.Text = AmountInput5().Text
                GetEmailLabel2().Text = Label92.Text
        End Select

    End Sub

    '실시간잔액 읽기 
    Public Sub 기사_잔액읽어오기()
        Dim cnn As New SqlConnection()
        Dim rsn As SqlDataReader = Nothing
        Dim iret As Integer = 0
        Dim strSQL As String = ""
        ' RetryCount = 1 reads the in-progress calculation table and tints both labels to flag a
        ' mid-drive snapshot. Any other value reads the completed table. Both queries alias the
        ' column as w_금액, so one read serves both.
        If AppSettings.Defaults.RetryCount = 1 Then
            strSQL = "select  w_금액  w_금액 from  플러스_기사콜_재산계산_txt   "
            Label42.Text = "주의 : 마지막 실시간 잔액 기사운행중 조회임 "
            Label42.BackColor = Color.FromArgb(192, 255, 255)
            Label52.BackColor = Color.FromArgb(192, 255, 255)
        Else
            strSQL = "select  w_기사잔액  w_금액 from  플러스_기사콜_재산계산_완료_txt   "
        End If
        ' Filters on agency _driverCode and driver DatabaseName, with single quotes doubled.
        ' Descending order makes the first row read the newest entry.
        strSQL = strSQL & " where  w_대리점ID = '" & Replace(_driverCode, "'", "''") & "' and w_기사ID ='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' order by 입력일시순서     desc   "
        Dim balance As Long = 0
        DataAccess2.ServerRegistry.Database.GetReader(cnn, strSQL, rsn)
        If rsn.Read Then
            balance = rsn.Item("w_금액")
        End If
        ' "#,###,###" groups digits, so 1234567 becomes "1,234,567". A zero balance, including
        ' when no row was found, becomes an empty string because the format has no required digit.
        Label52.Text = Format(balance, "#,###,###")
        DataAccess2.ServerRegistry.Database.CloseReader(cnn, rsn)
        ' The agency balance is read only outside the mid-drive mode; in that mode its box is
        ' cleared.
        If AppSettings.Defaults.RetryCount = 1 Then
            txt대리점잔액보기.Text = ""
        Else
            iret = 0
            strSQL = ""
            strSQL = "select  w_잔액  w_금액 from  플러스_사용자읽기_txt   "
            ' Ascending order here means the first row read is the earliest by 입력일시순서.
            strSQL = strSQL & " where  w_대리점ID = '" & Replace(_driverCode, "'", "''") & "' and w_기사ID ='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' order by 입력일시순서      "
            Dim agencyBalance As Long = 0
            DataAccess2.ServerRegistry.Database.GetReader(cnn, strSQL, rsn)
            If rsn.Read Then
                agencyBalance = rsn.Item("w_금액")
            End If
            txt대리점잔액보기.Text = Format(agencyBalance, "#,###,###")
            DataAccess2.ServerRegistry.Database.CloseReader(cnn, rsn)
        End If
    End Sub

    Private Sub ShowPanelOnEnter(sender As Object, e As EventArgs)
        ' The help panel appears only when RetryCount is above zero; leaving always hides it.
        If AppSettings.Defaults.RetryCount > 0 Then
            pnl도움말보기.BringToFront()
            pnl도움말보기.Visible = True
        End If
    End Sub

    Private Sub HidePanelOnLeave(sender As Object, e As EventArgs)
        pnl도움말보기.Visible = False
    End Sub

    Private Sub OnPlaceholderClick4(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnReloadDriverData(sender As Object, e As EventArgs)
        기사_기본자료읽기()

    End Sub

    Private Sub OnToggleBalanceVisibility(sender As Object, e As EventArgs)
        ' When FailedCount is 1, the labels are shown and _balanceAmount2 is loaded before
        ' 대리점_잔액표시_20240923 is called.
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then
            GetValueLabel2().Visible = True
            GetDetailLabel2().Visible = True
            App.DataAccess.ReportBuilder.ReadLongValue(_balanceAmount2, App.DataAccess.ReportBuilder.ItemName)
            대리점_잔액표시_20240923(5)
        Else
            GetValueLabel2().Visible = False
            GetDetailLabel2().Visible = False
        End If

    End Sub

    Private Sub OnPlaceholderEvent5(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnOpenSettingsDialog(sender As Object, e As MouseEventArgs)
        ' The timer is paused while the modal dialog is open and restarted after it closes, so no
        ' ticks run during the dialog.
        ClockTimer.Enabled = False
        My.Forms.frmSettingsDialog.ShowDialog()
        ClockTimer.Enabled = True
    End Sub

    Private Sub OnPlaceholderLoad2(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnExtraExpenseOptionChanged(sender As Object, e As EventArgs)
        ' Reset before opening the dialog. If the flag is still False afterwards, the handler
        ' exits. Only the deposit option, mode 3, goes on to reload driver data.
        AppSettings.Defaults.CheckForUpdates = False
        Select Case CStr(sender.sel)
            Case "추가지출"
                My.Forms.Frm_F_추가지출_옵션설정.시작(AppGlobals.GlobalState.DatabaseName, 2)
                If AppSettings.Defaults.CheckForUpdates = False Then
                    Exit Sub
                End If
            Case "추가지출2(입금)"
                My.Forms.Frm_F_추가지출_옵션설정.시작(AppGlobals.GlobalState.DatabaseName, 3)
                If AppSettings.Defaults.CheckForUpdates = False Then
                    Exit Sub
                End If
                기사_기본자료읽기()
        End Select
    End Sub

    Private Sub OnSpareEvent(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnOpenDataFolder(sender As Object, e As EventArgs)
        ' Each of the three grid handlers saves its grid to its own numbered subfolder under the
        ' application directory.
        App.Configuration.RecordLoader.SaveGridToFolder(GetColumnGrid(), My.Application.Info.DirectoryPath & "\351_기사그룹콜옵션설정_옵션/", True)
    End Sub

    Private Sub OnOpenLogFolder(sender As Object, e As EventArgs)
        App.Configuration.RecordLoader.SaveGridToFolder(DetailGrid, My.Application.Info.DirectoryPath & "\352_기사그룹콜옵션설정_그룹한글번호/", True)
    End Sub

    Private Sub OnOpenBackupFolder(sender As Object, e As EventArgs)
        App.Configuration.RecordLoader.SaveGridToFolder(ItemGrid, My.Application.Info.DirectoryPath & "\353_기사그룹콜옵션설정_결제선택/", True)
    End Sub

    Private Sub OnUnusedCellClick(sender As Object, e As EventArgs)
    End Sub

    Public Sub 기사_그룹변경PUSH()
        Dim cnn As New SqlConnection()
        Dim rsn As SqlDataReader = Nothing
        Dim strSQL As String
        ' Any runtime error, including a failed reader, is skipped and execution continues with
        ' the next statement.
        On Error Resume Next
        Dim 기사ID As String
        Dim loopID As Integer
        Dim work기사ID As String
        Dim work콜수신상태 As String
        Dim now날짜 As String
        ' Computed once, so every driver's message carries the same 14-digit timestamp.
        now날짜 = Format(Now, "yyyyMMddHHmmss")

        strSQL = ""
        strSQL = "select * from 플러스_사용자읽기_txt "
        ' Here DatabaseName is matched against the agency column, whereas the balance queries
        ' match it against the driver column.
        strSQL = strSQL & " where w_대리점ID = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "
        DataAccess2.ServerRegistry.Database.GetReader(cnn, strSQL, rsn)
        Do While rsn IsNot Nothing AndAlso rsn.Read
            기사ID = Trim(Str("" & rsn.Item("w_기사ID")))
            ' Checks the MQTT connection up to six times, sleeping one second after each failed
            ' check. Publishing happens whether or not a connection was found.
            For loopID = 0 To 5
                If Mqtt.Bridge.MqttService.IsConnected() Then
                    Exit For
                End If
                System.Threading.Thread.Sleep(1000)
            Next loopID
            ' The topic is the prefix plus the driver ID. The payload is FC_점검중, then ",0,", then
            ' the timestamp.
            work기사ID = FC_말머리 & 기사ID

            work콜수신상태 = FC_점검중 & ",0," & now날짜
            Mqtt.Bridge.MqttService.Publish(work기사ID, work콜수신상태)
        Loop
        DataAccess2.ServerRegistry.Database.CloseReader(cnn, rsn)
    End Sub

#Region "대리점 보기화면"
    Private Sub OnHideVoucherPanel(sender As Object, e As EventArgs)
        GetFilterPanel3().Visible = False
    End Sub

    Private Sub OnReloadVouchers(sender As Object, e As EventArgs)
        전표전체다시읽기()
    End Sub

    Private Sub OnToggleSharedView(sender As Object, e As EventArgs)
        ' Negating toggles between positive (show the last message) and negative (show selected
        ' names).
        _selectedRowIndex = _selectedRowIndex * -1
        공유보기표시하기_20190405()
    End Sub

    Private Sub OnGridCellClick4(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Public Sub 공유보기표시하기_20190405()
        ' A positive index shows the last message in red on white and points the user back to the
        ' top.
        If _selectedRowIndex > 0 Then
            GetDateLabel3().Text = 마지막메세지
            GetPrintButton5().Text = "화면 상단으로 돌아 갑니다."
            GetDateLabel3().ForeColor = Color.Red
            GetDateLabel3().BackColor = Color.White
            Exit Sub
        End If
        ' With no names selected, the sign is flipped back to positive, so the next toggle turns
        ' it negative again and retries the names. The last message is shown in the meantime.
        If _selectedNames.Trim = "" Then
            _selectedRowIndex = _selectedRowIndex * -1
            GetDateLabel3().Text = 마지막메세지
            GetPrintButton5().Text = "다음 메세지는 없습니다."
            GetDateLabel3().ForeColor = Color.Red
            GetDateLabel3().BackColor = Color.White
            Exit Sub
        End If
        ' Otherwise the selected names are shown in blue on a pale background.
        GetDateLabel3().Text = _selectedNames
        GetDateLabel3().ForeColor = Color.Blue
        GetDateLabel3().BackColor = Color.FromArgb(235, 255, 255)
        GetPrintButton5().Text = "다음 메세지는 아래로 구비 구비 화살표 클릭"
    End Sub

#End Region

End Class
End Namespace
