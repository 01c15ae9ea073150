' Handles tab switching, slip-grid cell highlighting, slip-search filter building and agency or
' center selection on this form. When the main tab changes, OnModeIndexChanged clears the shared
' grid, fills date boxes with today's date and switches panels and monitoring through
' _isMonitoring and 감시상태변경 before loading that tab's data. A slip search first builds _orderClause
' and then reloads all slips. 지사센터대리점선택내용확인 swaps AppGlobals.GlobalState.DatabaseName with the
' filter combo text, adjusts logQueries and the selected center, reloads records and the title,
' and sets _selectedDate and _cutoffDate. Most steps read and write AppGlobals.GlobalState, so the
' order of calls matters.
Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Private Sub OnModeIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim today As String
        ' When logQueries is set, only tab 0 is allowed: any other tab is forced back to 0, a
        ' critical message box is shown, and none of the resets below run.
        If AppGlobals.GlobalState.logQueries And MainTabControl.SelectedIndex <> 0 Then
            MainTabControl.SelectedIndex = 0 : MsgBox("권한이 없습니다.", MsgBoxStyle.Critical) : Exit Sub
        End If

        ' These resets run for every tab, before the tab-specific setup in the Select Case.
        GetColumnGrid.RowCount = 0

        GetMainGroupBox.Enabled = False

        GetActiveCheckBox8.Checked = False

        Select Case MainTabControl.SelectedIndex
            Case 0
                GetSearchPictureBox2.Visible = True
                GetFilterCombo.Enabled = True
                ContentPanel4.Visible = True
                ' Takes the first ten characters of the formatted timestamp as the date text; a
                ' shorter string would make Substring throw ArgumentOutOfRangeException.
                today = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
                BaseDateTextBox.Text = today
                BaseDateTextBox.Enabled = True
                GetFifthPicture.Enabled = True
                ' Tab 0 clears its load flags before reloading the slips, then starts the refresh
                ' timer and the background statistics read for _backgroundStatsKey.
                _isSameDate = True
                _backgroundLoadQueued = False
                전표전체다시읽기()
                GetRefreshTimer4.Start()
                _dataLoaded = False
                통계_BACKGround_읽기20141120(_backgroundStatsKey)
                ' Tab 0 sets _isMonitoring to False before calling 감시상태변경; tabs 1, 2 and the
                ' default case set it to True first, which their comments mark as stopping
                ' statistics.
                _isMonitoring = False
                감시상태변경()
                FirstPanel.Visible = True
                GetFooterPanel3.Visible = False
            Case 1
                GetSearchPictureBox2.Visible = False
                ContentPanel4.Visible = False
                GetFilterCombo.Enabled = False
                _isMonitoring = True : 감시상태변경() ' 통계중지
                BaseDateTextBox.Enabled = False
                GetFifthPicture.Enabled = False

                today = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
                FirstMaskedTextBox.Text = today
                SecondMaskedTextBox.Text = today

                ' The cancel button on tab 1 is shown only when the global CenterDeleteAllowed
                ' flag is True.
                If AppGlobals.GlobalState.CenterDeleteAllowed = True Then
                    GetCancelButton11.Visible = True
                Else
                    GetCancelButton11.Visible = False
                End If
                통계내용보기()
                FirstPanel.Visible = True
                GetFooterPanel3.Visible = True

            ' Tab 2 reads positions first, stops the refresh timer, puts today into both range
            ' boxes and then loads the charge history for that range.
            Case 2
                기사_상점_대리점입출내역_위치읽기()

                ContentPanel4.Visible = False
                GetSearchPictureBox2.Visible = False
                GetFilterCombo.Enabled = False
                _isMonitoring = True : 감시상태변경()

                BaseDateTextBox.Enabled = False
                GetFifthPicture.Enabled = False
                _isMonitoring = True : 감시상태변경() ' 통계중지
                GetRefreshTimer4.Stop()

                today = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)

                FourthMaskedTextBox.Text = today
                FifthMaskedTextBox.Text = today
                충전내역읽어오기()
                FirstPanel.Visible = False
                GetFooterPanel3.Visible = False
            Case 3
                ContentPanel4.Visible = False
                GetSearchPictureBox2.Visible = False
                FirstPanel.Visible = False
                GetFooterPanel3.Visible = False
                GetFilterCombo.Enabled = False
            Case 4
                ContentPanel4.Visible = False
                GetSearchPictureBox2.Visible = False
                FirstPanel.Visible = False
                GetFooterPanel3.Visible = False
                GetFilterCombo.Enabled = False
                GetMainTabControl.SelectedIndex = 0
                ' A RetryCount of exactly 1 gives the button one caption; any other value gives
                ' the other.
                If AppSettings.Defaults.RetryCount = 1 Then
                    Button12.Text = "입금등록"
                Else
                    Button12.Text = "대리점선택"
                End If

                If AppSettings.Defaults.AutoStart Then
                    SettlementPanel.Visible = True
                    AmountInput2.Text = CStr(AppGlobals.GlobalState.SettlementBaseAmount)
                    AmountInput1.Text = CStr(AppGlobals.GlobalState.RegularAmount)
                    AmountInput3.Text = CStr(AppGlobals.GlobalState.OtherAmount)
                    GetQuantityInput6.Text = CStr(AppGlobals.GlobalState.OrderSettlementTotal)
                    ' SettlementFreeIndex is used directly as an index into the combo items, so a
                    ' value outside the item range throws ArgumentOutOfRangeException.
                    GetRegionComboBox5.Text = CStr(GetRegionComboBox5.Items(AppGlobals.GlobalState.SettlementFreeIndex))
                    GetBalanceInput.Text = CStr(AppGlobals.GlobalState.DeductionAmount)
                    GetTotalInput.Text = CStr(AppGlobals.GlobalState.SettlementTotal)
                    GetDiscountInput2.Text = CStr(AppGlobals.GlobalState.SettlementExtra)

                    ActiveCheckBox.Visible = True
                Else
                    SettlementPanel.Visible = False
                    ActiveCheckBox.Visible = False
                End If

                If AppSettings.Defaults.IsDebugMode Then
                    ActiveCheckBox.Visible = True
                Else
                    ActiveCheckBox.Visible = False
                End If

                SurchargePanel.Visible = False
                GetSecondCheckBox.Visible = False
                GetAutoRefreshCheckBox.Visible = False
                ActiveCheckBox.Visible = False
                GetEnabledCheckBox.Visible = False
                GetSelectAllCheckBox2.Visible = False
                ' The agency code is copied both to the input box and to _storedAgencyCode before
                ' 기사_0_관리프로그램시작 runs.
                GetQuantityInput7.Text = CStr(AppGlobals.GlobalState.AgencyCode)
                _storedAgencyCode = AppGlobals.GlobalState.AgencyCode
                기사_0_관리프로그램시작()
            Case 5
                ContentPanel4.Visible = False
                GetSearchPictureBox2.Visible = False
            ' Any index other than 0 to 5 fills the phone and fax boxes with today and loads the
            ' charge history, as tab 2 does.
            Case Else
                ContentPanel4.Visible = False
                GetSearchPictureBox2.Visible = False
                today = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
                PhoneTextBox.Text = today
                FaxTextBox.Text = today
                _isMonitoring = True : 감시상태변경()
                BaseDateTextBox.Enabled = False
                GetFifthPicture.Enabled = False

                _isMonitoring = True : 감시상태변경() ' 통계중지
                충전내역읽어오기()
                FirstPanel.Visible = False
                GetFooterPanel3.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Only selection colors are changed, so the effect appears only on selected cells. In column
    ''' 5, a row whose 전표변경 cell equals 1 gets light pink with black text. For the current cell, any
    ''' other value gives blue when SelectionHighlight is True. For example, with the current cell
    ''' at row 3, column 5, 전표변경 = 0 and SelectionHighlight True, the cell turns blue.
    ''' </summary>
    Private Sub OnGridCellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
        Dim o As Integer, z As Integer
        ' A negative row index means a header cell, which is left unformatted.
        If e.RowIndex < 0 Then Exit Sub
        If Not GetAccountGrid.CurrentCell Is Nothing Then
            If e.RowIndex = GetAccountGrid.CurrentCell.RowIndex And e.ColumnIndex = GetAccountGrid.CurrentCell.ColumnIndex Then
                o = e.ColumnIndex
                Select Case o
                    Case 5
                        If GetAccountGrid.Rows(e.RowIndex).Cells("전표변경").Value = 1 Then
                            e.CellStyle.SelectionBackColor = Color.LightPink : e.CellStyle.SelectionForeColor = Color.Black
                        ElseIf AppGlobals.GlobalState.SelectionHighlight = True Then
                            e.CellStyle.SelectionBackColor = Color.Blue
                        Else
                        End If
                    Case Else
                        If AppGlobals.GlobalState.SelectionHighlight = True Then
                            e.CellStyle.SelectionBackColor = Color.Blue
                        Else
                        End If
                End Select
            Else
                z = e.ColumnIndex
                Select Case z
                    Case 5

                        If GetAccountGrid.Rows(e.RowIndex).Cells("전표변경").Value = 1 Then
                            e.CellStyle.SelectionBackColor = Color.LightPink : e.CellStyle.SelectionForeColor = Color.Black
                        End If
                    Case Else
                End Select
            End If
        End If
    End Sub

    Private Sub OnIdleTick2(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The filter is built first so that the reload uses the check boxes as they are now.
    ''' </summary>
    Private Sub OnSlipSearchButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        접수버턴별_전표검색_SQL만들기()
        전표전체다시읽기()
    End Sub
    Public Sub 지사센터대리점선택내용확인()

        ' The saved DatabaseName is swapped for the combo text so the comparison below sees the
        ' user's choice; it is put back only in the 대리점선택 branch.
        Dim savedName As String = "" : savedName = AppGlobals.GlobalState.DatabaseName : AppGlobals.GlobalState.DatabaseName = GetFilterCombo.Text : AppGlobals.GlobalState.ResumeOnError()
        ' logQueries becomes True when ItemTotal is 1, but an empty ShareCode forces it to False,
        ' and that second test wins.
        If App.DataAccess.ReportBuilder.ItemTotal = 1 Then AppGlobals.GlobalState.logQueries = True
        If AppGlobals.GlobalState.ShareCode = "" Then AppGlobals.GlobalState.logQueries = False

        If AppGlobals.GlobalState.DatabaseName = "대리점선택" Then
            AppGlobals.GlobalState.SelectedCenterCode = _currentCenterCode
            _selectedRowIndex = -1
            공유보기표시하기_20190405()
            AppGlobals.GlobalState.DatabaseName = savedName
            ' The in-use record 1 is written only when logQueries was not already True. Afterwards
            ' logQueries is True unless ShareCode is empty.
            If AppGlobals.GlobalState.logQueries = True Then
            Else : 센터관리사용중기록하기(1)
            End If
            AppGlobals.GlobalState.logQueries = True
            GetExitPictureBox.Enabled = True : GetHeaderLabel2.Visible = True
            If AppGlobals.GlobalState.ShareCode = "" Then AppGlobals.GlobalState.logQueries = False
            공유지사읽어오기()
            대리점_보기설정_읽기_20220614()
            대리점_버턴잠금모드_세팅확인하기2017()
        Else
            GetHeaderLabel2.Visible = False
            AppGlobals.GlobalState.SelectedCenterCode = ""
            ' Leaving the 대리점선택 choice writes record 0 only if logQueries was True, then always
            ' clears logQueries.
            If AppGlobals.GlobalState.logQueries = True Then 센터관리사용중기록하기(0)
            AppGlobals.GlobalState.logQueries = False
            대리점_버턴잠금모드_세팅확인하기2017()
        End If
        Dim it_MJ As String, ShopCenterName As String, CenterSakusur As Boolean
        ' CenterDeleteAllowed is captured before LoadRecord and restored after it, so any change
        ' made to it during the load is undone.
        it_MJ = AppGlobals.GlobalState.ShareCode : ShopCenterName = AppGlobals.GlobalState.DatabaseName : CenterSakusur = AppGlobals.GlobalState.CenterDeleteAllowed
        App.Configuration.RecordLoader.LoadRecord(ShopCenterName, it_MJ)
        Me.Text = StringTable.StringTable.GetResourceString(641664) & AppGlobals.GlobalState.OperatorName & StringTable.StringTable.GetResourceString(641710) & AppGlobals.GlobalState.OperatorId & StringTable.StringTable.GetResourceString(641716) & AppGlobals.GlobalState.DatabaseName _
            & StringTable.StringTable.GetResourceString(641724)
        AppGlobals.GlobalState.CenterDeleteAllowed = CenterSakusur : 할증설정읽어오기()
        _isInitialized = True
        ' From 00:00 through 06:59 both dates are shifted back by -1 in the interval named by the
        ' string table. For example, at 03:15 they come from the shifted time, while at 07:00 they
        ' come from Now itself.
        If Hour(Now()) >= 0 And Hour(Now()) <= 6 Then
            _selectedDate = CDate(Format(DateAdd(StringTable.StringTable.GetResourceString(641754), -1, Now), StringTable.StringTable.GetResourceString(641760)))
            _cutoffDate = CDate(Format(DateAdd(StringTable.StringTable.GetResourceString(641784), -1, Now), StringTable.StringTable.GetResourceString(641790)))
        Else
            _selectedDate = CDate(Format(Now, StringTable.StringTable.GetResourceString(641814)))
            _cutoffDate = CDate(Format(Now, StringTable.StringTable.GetResourceString(641838)))
        End If
        _backgroundStatsKey = ""
        _dataLoaded2 = False : _gridDefaultsApplied = False
        ' RefreshPending is cleared both before and after the flag image update, so it is False
        ' when active호출 runs.
        AppGlobals.GlobalState.RefreshPending = False
        DealerPanelImages.ImageSwitcher.UpdateFlagImage()
        AppGlobals.GlobalState.RefreshPending = False : active호출()
    End Sub
    Public Sub 전표보기_대리점선택()
        ' With no rows in the customer grid nothing is read or saved; otherwise the view settings
        ' are read and then saved.
        If GetCustomerGrid.RowCount > 0 Then
        Else : Exit Sub
        End If
        대리점_보기설정_읽기_20220614()
        대리점_보기설정_저장()
    End Sub

    Private Sub OnStatusTick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub 메세지전송확인()


        ' The message state is reset and SecondTimer is stopped while the modal dialog is open,
        ' and _alertEnabled is True only during that time. Afterwards the timer restarts and slips
        ' that arrived partially are processed.
        AppGlobals.GlobalState.MessageSent = False : SecondTimer.Enabled = False : AppGlobals.GlobalState.MessageCount = 0
        _alertEnabled = True
        frm_1_메세지전송_240924.ShowDialog()

        _alertEnabled = False : SecondTimer.Enabled = True
        부분전표가들어왔을경우처리()

    End Sub
    ''' <summary>
    ''' Each checked box adds its own fragment. The first fragment uses one string-table entry and
    ''' later ones use a different entry, which is appended. ActiveCheck is tested first, so it only
    ''' ever supplies a first fragment. For example, with OptionBoxD and OptionBoxC checked, the
    ''' text is entry 641884 followed by 642006. The result is then wrapped by 642164 and 642182
    ''' into _orderClause.
    ''' </summary>
    Public Sub 접수버턴별_전표검색_SQL만들기()
        Dim it_IO_ As String = ""
        If OptionBoxD.Checked = False And OptionBoxC.Checked = False And ActiveCheck.Checked = False And OptionBoxE.Checked = False And GetShowInactiveCheckBox.Checked = False And OptionBoxB.Checked = False Then
            it_IO_ = ""
        Else
            If ActiveCheck.Checked = True Then
                If it_IO_ = "" Then it_IO_ = StringTable.StringTable.GetResourceString(641862)
            End If
            If OptionBoxD.Checked = True Then
                If it_IO_ = "" Then it_IO_ = StringTable.StringTable.GetResourceString(641884) Else it_IO_ = it_IO_ & StringTable.StringTable.GetResourceString(641906)
            End If
            If OptionBoxB.Checked = True Then
                If it_IO_ = "" Then it_IO_ = StringTable.StringTable.GetResourceString(641934) Else it_IO_ = it_IO_ & StringTable.StringTable.GetResourceString(641956)
            End If
            If OptionBoxC.Checked = True Then
                If it_IO_ = "" Then it_IO_ = StringTable.StringTable.GetResourceString(641984) Else it_IO_ = it_IO_ & StringTable.StringTable.GetResourceString(642006)
            End If
            If OptionBoxE.Checked = True Then
                If it_IO_ = "" Then it_IO_ = StringTable.StringTable.GetResourceString(642034) Else it_IO_ = it_IO_ & StringTable.StringTable.GetResourceString(642056)
            End If
            If GetShowInactiveCheckBox.Checked = True Then
                If it_IO_ = "" Then it_IO_ = StringTable.StringTable.GetResourceString(642084) Else it_IO_ = it_IO_ & StringTable.StringTable.GetResourceString(642120)
            End If
        End If
        ' With no boxes checked, _orderClause is left empty, so the slip reload gets no extra
        ' filter.
        If it_IO_ = "" Then
            _orderClause = ""
        Else
            _orderClause = StringTable.StringTable.GetResourceString(642164) & it_IO_ & StringTable.StringTable.GetResourceString(642182)
        End If
    End Sub
    Public Sub 충전대리점잔액읽어오기()
        Dim rdr1 As System.Data.SqlClient.SqlDataReader = Nothing, conn1 As New System.Data.SqlClient.SqlConnection
        Dim ssql As String = ""
        ssql = StringTable.StringTable.GetResourceString(642192)
        ' Single quotes in the database name are doubled before it is put into the SQL text.
        ssql = ssql & StringTable.StringTable.GetResourceString(642272) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(642302)
        ssql = ssql & StringTable.StringTable.GetResourceString(642312)
        ' The labels and _agencyBalance are reset first, so they stay empty and 0 when no row is
        ' returned.
        GetNameLabel7.Text = "" : HeaderLabel2.Text = "" : _agencyBalance = 0
        DataAccess2.ServerRegistry.Server01.GetReader(conn1, ssql, rdr1)
        ' Only the first row is read. The balance is displayed before the reader and connection
        ' are closed.
        If rdr1.Read = True Then
            _agencyBalance = CLng(rdr1(StringTable.StringTable.GetResourceString(642360)))
        End If
        대리점_잔액표시_20240923(1)
        DataAccess2.ServerRegistry.Server01.CloseReader(conn1, rdr1)
    End Sub

    Private Sub OnPanelPaint(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnSearchKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' While _hintShown is set, the next key-up is swallowed once and the flag is cleared.
        If _hintShown = True Then _hintShown = False : Exit Sub
        ' ProcessKey comes from IME composition and is ignored, so partly composed input triggers
        ' no search.
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        ' Both branches show the read drivers; the empty-text branch only reassigns an empty Text
        ' first.
        _lastSearchText = GetSearchHintBox.Text : If _lastSearchText = "" Then GetSearchHintBox.Text = "" : 읽은기사_표시하기_20201103() Else 읽은기사_표시하기_20201103()
    End Sub
End Class
End Namespace
