' Holds part of the dealer admin form's behaviour: locking and unlocking its controls, the driver
' per-call deduction view mode, a timer tick and several buttons that open dialogs. The lock
' routine reads two global flags and sets each control's Enabled state in one of three ways. The
' two deduction checkboxes write AppGlobals.GlobalState.DriverDeductViewMode, and _lastDeductMode
' holds the value to restore if the user answers No. 기사차감설정보기_20240807 goes the other way: it sets
' the checkboxes from the mode and refreshes _lastDeductMode, so it runs again after settings are
' reloaded.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 버튼 잠금 보기
    ''' </summary>
    Public Sub 대리점_버턴잠금모드_세팅확인하기2017()
        DealerPanelImages.ImageSwitcher.UpdateLoginImage()
        ' The lock applies when either flag holds: query logging is on, or BlockMasterAdmin equals
        ' 1. Or evaluates both operands, but both are plain reads.
        Dim uv78 As Boolean = AppGlobals.GlobalState.logQueries Or AppGlobals.GlobalState.BlockMasterAdmin = 1

        If uv78 = True Then
            GetSearchPictureBox2().Enabled = True
            HelpPicture().Enabled = False
            ' When logging is on, the close picture stays disabled. When only BlockMasterAdmin is
            ' 1, both the sixth and close pictures stay usable.
            If AppGlobals.GlobalState.logQueries Then
                GetSixthPicture().Enabled = True
                GetClosePictureBox().Enabled = False
            Else
                GetSixthPicture().Enabled = True
                GetClosePictureBox().Enabled = True
            End If

            LogoPictureBox2().Enabled = False
            GetPhotoPictureBox().Enabled = False
            GetBannerPictureBox().Enabled = False
            GetLogoPictureBox().Enabled = False
            GetDeleteButton2().Enabled = False
            ' With BlockMasterAdmin = 1 almost everything is disabled. The other case is logging
            ' on with the block off; it re-enables only the main panel, grid panel, save button,
            ' summary grid, icon and exit picture.
            If AppGlobals.GlobalState.BlockMasterAdmin = 1 Then
                GetMainPanel2().Enabled = False
                GetGridPanel2().Enabled = False
                GetSaveButton7().Enabled = False
                GetAccountGrid().Enabled = False
                DealerGrid3.Enabled = False
                SummaryGrid3.Enabled = False
                IconPicture().Enabled = False
                GetSaveButton10().Enabled = False
                RefreshButton.Enabled = False
                LogoPicture().Enabled = False
                GetBannerPictureBox2().Enabled = False
                ActiveCheck().Enabled = False
                OptionBoxD().Enabled = False
                OptionBoxB().Enabled = False
                OptionBoxE().Enabled = False
                OptionBoxC().Enabled = False
                GetShowInactiveCheckBox().Enabled = False
                GetConfirmPicture().Enabled = False
                ErrorLabel.Enabled = False
                TitleLabel.Enabled = False


                HintLabel.Enabled = False
                NoteLabel2.Enabled = False
            Else
                GetMainPanel2().Enabled = True
                GetExitPictureBox().Enabled = True
                GetGridPanel2().Enabled = True
                GetSaveButton7().Enabled = True
                SummaryGrid3.Enabled = True
                IconPicture().Enabled = True
            End If

            ' Pending window messages are processed before the search picture is raised, so the
            ' Enabled changes are applied first.
            System.Windows.Forms.Application.DoEvents()
            GetSearchPictureBox2().BringToFront()
        Else


            ' Neither flag is set, so the controls are unlocked.
            GetAccountGrid().Enabled = True
            DealerGrid3.Enabled = True
            SummaryGrid3.Enabled = True
            IconPicture().Enabled = True
            GetSaveButton10().Enabled = True
            RefreshButton.Enabled = True
            LogoPicture().Enabled = True
            GetBannerPictureBox2().Enabled = True
            GetGridPanel2().Enabled = True
            GetMainPanel2().Enabled = True
            HelpPicture().Enabled = True
            GetAccountGrid().Enabled = True
            DealerGrid3.Enabled = True
            SummaryGrid3.Enabled = True

            StockGrid.Enabled = True
            GetConfirmPicture().Enabled = True
            ErrorLabel.Enabled = True
            TitleLabel.Enabled = True
            HintLabel.Enabled = True
            NoteLabel2.Enabled = True
            ActiveCheck().Enabled = True
            OptionBoxD().Enabled = True
            OptionBoxB().Enabled = True
            OptionBoxE().Enabled = True
            OptionBoxC().Enabled = True

            GetShowInactiveCheckBox().Enabled = True
            GetSixthPicture().Enabled = True
            GetClosePictureBox().Enabled = True
            GetPrintPictureBox().Enabled = True
            GetHelpPictureBox().Enabled = True
            GetExitPictureBox().Enabled = True

            GetFirstPicture().Enabled = True

            GetSecondPicture().Enabled = True
            GetFourthPicture().Enabled = True
            GetFifthPicture().Enabled = True
            GetSecondPicture().Enabled = True
            LogoPictureBox2().Enabled = True
            GetPhotoPictureBox().Enabled = True
            GetBannerPictureBox().Enabled = True
            GetLogoPictureBox().Enabled = True
            GetDeleteButton2().Enabled = True
            GetSaveButton7().Enabled = True
            GetSearchPictureBox2().BringToFront()
        End If
        ' The toolbar panel is raised last on every path, so it ends up above the search picture.
        GetToolbarPanel().BringToFront()

    End Sub

    Private Sub OnAgencyFormLoad(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnOptionTwoChanged(sender As Object, e As EventArgs)
        ' Checking this box selects mode 12 and unchecks the other box, so only one deduction
        ' option stays checked.
        If GetPrintCheckBox4().Checked = True Then

            AppGlobals.GlobalState.DriverDeductViewMode = 12
            GetSelectAllCheckBox().Checked = False
        End If
        ' If either box is checked, the user confirms. Yes applies the mode and saves it as the
        ' rollback value. No restores only the mode from _lastDeductMode; the checkbox states are
        ' left as they are.
        If (GetSelectAllCheckBox().Checked = True) Or (GetPrintCheckBox4().Checked = True) Then
            Dim AskResult As Boolean = MsgBox(StringTable.StringTable.GetResourceString(705362), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If AskResult = True Then
                기사콜당차감금액합산보기설정(AppGlobals.GlobalState.DriverDeductViewMode)


                _lastDeductMode = AppGlobals.GlobalState.DriverDeductViewMode
            Else
                AppGlobals.GlobalState.DriverDeductViewMode = _lastDeductMode
            End If
        Else
            '디폴드로 
            Dim AskResult As Boolean = MsgBox(StringTable.StringTable.GetResourceString(705470), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If AskResult = True Then
                ' Both boxes are unchecked here. If the last applied mode belonged to the other
                ' box (1 or 11), the current mode is kept; otherwise it falls back to 0. For
                ' example, last mode 12, user unchecks this box and answers Yes: the mode becomes
                ' 0 and is applied.
                If (_lastDeductMode = 1) Or (_lastDeductMode = 11) Then

                Else
                    AppGlobals.GlobalState.DriverDeductViewMode = 0
                End If
                기사콜당차감금액합산보기설정(AppGlobals.GlobalState.DriverDeductViewMode)


                _lastDeductMode = AppGlobals.GlobalState.DriverDeductViewMode
            Else
                AppGlobals.GlobalState.DriverDeductViewMode = _lastDeductMode
            End If

        End If
    End Sub

    Private Sub OnOptionOneChanged(sender As Object, e As EventArgs)
        ' This mirrors OnOptionTwoChanged for the other box: checking it selects mode 11 and
        ' clears PrintCheckBox4.
        If GetSelectAllCheckBox().Checked = True Then
            AppGlobals.GlobalState.DriverDeductViewMode = 11
            GetPrintCheckBox4().Checked = False

        End If
        If (GetSelectAllCheckBox().Checked = True) Then
            Dim AskResult As Boolean = MsgBox(StringTable.StringTable.GetResourceString(705506), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If AskResult = True Then
                기사콜당차감금액합산보기설정(AppGlobals.GlobalState.DriverDeductViewMode)
                _lastDeductMode = AppGlobals.GlobalState.DriverDeductViewMode
            Else
                AppGlobals.GlobalState.DriverDeductViewMode = _lastDeductMode
            End If
        Else
            '디폴드로 
            Dim AskResult As Boolean = MsgBox(StringTable.StringTable.GetResourceString(705610), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If AskResult = True Then
                ' The current mode is kept only if the last applied mode belonged to
                ' PrintCheckBox4 (2 or 12); otherwise it resets to 0 before being applied.
                If (_lastDeductMode = 2) Or (_lastDeductMode = 12) Then

                Else
                    AppGlobals.GlobalState.DriverDeductViewMode = 0
                End If
                기사콜당차감금액합산보기설정(AppGlobals.GlobalState.DriverDeductViewMode)
                _lastDeductMode = AppGlobals.GlobalState.DriverDeductViewMode
            Else
                AppGlobals.GlobalState.DriverDeductViewMode = _lastDeductMode
            End If

        End If
    End Sub

    Private Sub ToggleSlotHighlight(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim N As Integer
        ' The slot index comes from characters 2 to 3 of the sender's name, minus one. For
        ' example, "L05" gives "05", then 5, then index 4. If those characters are not numeric,
        ' Val returns 0 and N becomes -1. Reading sender.Name on an Object relies on late binding.
        N = CInt(Val(Mid(sender.Name, 2, 2)) - 1)

        ' White turns light green (192,255,192). Any other colour, including green, turns back to
        ' white, so repeated clicks alternate.
        If _labelItems(N).BackColor = Color.White Then
            _labelItems(N).BackColor = Color.FromArgb(192, 255, 192)
        Else
            _labelItems(N).BackColor = Color.White
        End If
    End Sub

    Public Sub 기사차감설정보기_20240807()


        ' The current mode becomes the rollback value used by the checkbox handlers.
        _lastDeductMode = AppGlobals.GlobalState.DriverDeductViewMode
        ' Modes 0/1/2 and 10/11/12 set the same checkbox states: neither box, SelectAll, or
        ' PrintCheckBox4. Modes 10 and above also show ButtonPanel3. Any other value leaves the
        ' controls unchanged.
        Select Case AppGlobals.GlobalState.DriverDeductViewMode
            Case 0
                GetSelectAllCheckBox().Checked = False
                GetPrintCheckBox4().Checked = False
                GetButtonPanel3().Visible = False
            Case 1

                GetSelectAllCheckBox().Checked = True
                GetPrintCheckBox4().Checked = False
                GetButtonPanel3().Visible = False
            Case 2

                GetSelectAllCheckBox().Checked = False
                GetPrintCheckBox4().Checked = True
                GetButtonPanel3().Visible = False
            Case 10
                GetSelectAllCheckBox().Checked = False
                GetPrintCheckBox4().Checked = False
                GetButtonPanel3().Visible = True
            Case 11

                GetSelectAllCheckBox().Checked = True
                GetPrintCheckBox4().Checked = False
                GetButtonPanel3().Visible = True
            Case 12
                GetSelectAllCheckBox().Checked = False
                GetPrintCheckBox4().Checked = True
                GetButtonPanel3().Visible = True
        End Select

    End Sub

    Private Sub OnRefreshCallDisplayClick(sender As Object, e As EventArgs)
        GetPanelThree().Visible = False
        ' Settings are reloaded after the modal dialog closes, and before the one-touch call
        ' display and the deduction checkboxes are redrawn from them.
        frm_콜점검.ShowDialog()
        Call App.Configuration.RecordLoader.LoadAllSettings()
        원터치콜_표시하기_20240716()
        기사차감설정보기_20240807()
    End Sub

    Private Sub OnVirtualAccountHistoryClick(sender As Object, e As EventArgs)
        ' The history dialog opens only when RetryCount is 1. An error while showing or disposing
        ' it is shown in a message.
        If AppSettings.Defaults.RetryCount = 1 Then
            Try
                With frm_통합가상계좌_입출내역보기2018
                    .ShowDialog()
                    ' Disposing the default instance means the next access creates a fresh form.
                    .Dispose()
                End With
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' 시간 계산 
    ''' </summary>
    Private Sub OnTimerTick3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' While monitoring, ticks are counted. On the 31st tick the counter resets and monitoring
        ' stops. For example, with _waitTicks at 30, this tick makes it 31, which is more than 30,
        ' so monitoring ends and the processing below runs in the same tick.
        If _isMonitoring = True Then
            _waitTicks += 1
            If _waitTicks > 30 Then
                _waitTicks = 0
                _isMonitoring = False
            End If
        Else

            _waitTicks = 0
        End If
        If _cellClicked = True Then
            ' A cell click also ends monitoring, after 8 ticks (when _clickCount exceeds 7), even
            ' if the 31-tick wait has not run out.
            _clickCount += 1
            If _clickCount > 7 Then
                _cellClicked = False
                _clickCount = 0
                _isMonitoring = False

            End If
        End If
        ' The work below runs only on ticks when monitoring is off.
        If _isMonitoring = True Then
        Else

            If _callWaitState > 0 Then
                ' The flag is cleared before the call, so one pending state triggers the voucher
                ' handling once.
                _callWaitState = 0
                Call 전표가들어왔을경우_2023()


            End If

            ' The current-time notice runs on every tick with monitoring off, whether or not a
            ' voucher was pending.
            Call 대리점_시간_현재시간알림_2017()

        End If
    End Sub

    Private Sub OnAuxiliaryLoad(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnAuxiliaryShown(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnBannerAdSettingsClick(sender As Object, e As EventArgs)
        frm_0_설정_E_상점_배너광고만들기_20240811.ShowDialog()
    End Sub

    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub OnGridCellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub ListBox_대리점결제_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnGridRefreshed(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnEnvironmentSettingsClick(sender As Object, e As EventArgs)
        ' The third panel is hidden before the modal settings dialog opens; nothing here shows it
        ' again afterwards.
        GetPanelThree().Visible = False
        frm_환경설정.ShowDialog()
    End Sub

End Class
End Namespace
