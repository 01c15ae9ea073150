' Handles the dealer-administrator form's call-display mode buttons, a per-slip call display delay
' editor, a dispatch-reject toggle and a partial-addition update on the server. Three mouse
' handlers put mode 0, 1 or 2 into the shared GlobalState, record it through ImageSwitcher and
' raise CallDisplayChanged. A small input panel collects a delay for the selected grid row.
' Confirming it runs a stored procedure keyed by _slipNumber, notifies items and updates and
' recolors that row. The server-writing handlers set _isMonitoring and call 감시상태변경 before doing
' their work.
Namespace ZENNENO
    Partial Public Class frm_0_0대리점관리자용
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Gets a SELECT prefix of 27 columns from 전표_SQL_읽기항목만들기_20200911; the string ends after
        ''' js_209 with no FROM or WHERE part.
        ''' </summary>
        Dim m_전표sql As String

        ''' <summary>
        ''' Clicking the mode that is already active exits early, so no duplicate operation record
        ''' is saved and CallDisplayChanged is not raised again.
        ''' </summary>
        Private Sub OnCallStateNoneClick(ByVal e As System.Object, ByVal g As System.Windows.Forms.MouseEventArgs)
            If AppGlobals.GlobalState.CallDisplayMode = 0 Then Exit Sub
            AppGlobals.GlobalState.CallDisplayMode = 0
            DealerPanelImages.ImageSwitcher.SaveOperationRecord(AppGlobals.GlobalState.CallDisplayMode, _cachedFirstStatistic, _callId)
            ' The flag is set only after the new mode has been recorded.
            AppGlobals.GlobalState.CallDisplayChanged = True
        End Sub

        ''' <summary>
        ''' Same flow as the mode 0 handler, for mode 1.
        ''' </summary>
        Private Sub OnCallStateOneClick(ByVal e As System.Object, ByVal g As System.Windows.Forms.MouseEventArgs)
            If AppGlobals.GlobalState.CallDisplayMode = 1 Then Exit Sub
            AppGlobals.GlobalState.CallDisplayMode = 1
            DealerPanelImages.ImageSwitcher.SaveOperationRecord(AppGlobals.GlobalState.CallDisplayMode, _cachedFirstStatistic, _callId)
            AppGlobals.GlobalState.CallDisplayChanged = True
        End Sub

        Private Sub OnPanelLoadEmpty(ByVal e As System.Object, ByVal g As System.EventArgs)

        End Sub

        ''' <summary>
        ''' Same flow as the mode 0 handler, for mode 2.
        ''' </summary>
        Private Sub OnCallStateTwoClick(ByVal e As System.Object, ByVal g As System.Windows.Forms.MouseEventArgs)
            If AppGlobals.GlobalState.CallDisplayMode = 2 Then Exit Sub
            AppGlobals.GlobalState.CallDisplayMode = 2
            DealerPanelImages.ImageSwitcher.SaveOperationRecord(AppGlobals.GlobalState.CallDisplayMode, _cachedFirstStatistic, _callId)
            AppGlobals.GlobalState.CallDisplayChanged = True
        End Sub

        Private Sub OnFormShownEmpty(ByVal e As System.Object, ByVal g As System.EventArgs)
        End Sub

        Private Sub OnGridRefreshEmpty(ByVal e As System.Object, ByVal g As System.EventArgs)
        End Sub

        Private Sub OnTimerTickEmpty(ByVal e As System.Object, ByVal g As System.EventArgs)
        End Sub

        Private Sub OnResizeAdjustGridHeight(ByVal e As System.Object, ByVal g As System.EventArgs)
            ' The _isReady guard keeps resizes that happen before setup from running the slip
            ' refresh.
            If Not _isReady Then Exit Sub
            부분전표가들어왔을경우처리()
            ' The tab control keeps a fixed 143-pixel margin below its top, so an 800-pixel form
            ' gives it a height of 657.
            MainTabControl().Height = Me.Height - 143
        End Sub

        Private Sub OnFormLoadEmpty(ByVal e As System.Object, ByVal g As System.EventArgs)
        End Sub

        Private Sub OnShowDelaySettingsClick(ByVal e As System.Object, ByVal g As System.EventArgs)
            ' SecondPanel is hidden first, because ShowDialog blocks until the delay settings
            ' dialog closes.
            SecondPanel().Visible = False
            My.Forms.Frm_0_설정_그룹별_콜표시_지연시간설정.ShowDialog()
        End Sub

        ''' <summary>
        ''' Runs after the checkbox has already changed and asks the user to confirm the new state.
        ''' Yes stores it in GlobalState and sends it through 기사_배차거부혀용여부. No puts the checkbox and
        ''' the global back to the previous state without calling the server.
        ''' </summary>
        Private Sub OnDispatchRejectToggleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim result As Boolean
            If GetAutoCheckBox3().Checked = True Then
                result = MsgBox("기사님후배차거부 허용합니까?", vbYesNo) = vbYes
                If result Then
                    GetAutoCheckBox3().Checked = True
                    AppGlobals.GlobalState.AllowDispatchReject = 1
                    기사_배차거부혀용여부(1)
                Else
                    GetAutoCheckBox3().Checked = False
                    AppGlobals.GlobalState.AllowDispatchReject = 0
                End If
            Else
                result = MsgBox("기사님후배차거부 차단합니까?", vbYesNo) = vbYes
                If result Then
                    GetAutoCheckBox3().Checked = False
                    AppGlobals.GlobalState.AllowDispatchReject = 0
                    기사_배차거부혀용여부(0)
                Else
                    GetAutoCheckBox3().Checked = True
                    AppGlobals.GlobalState.AllowDispatchReject = 1
                End If
            End If
        End Sub

        ''' <summary>
        ''' Rebuilds the column list from scratch on each call. TOP 100 limits the query to 100
        ''' rows.
        ''' </summary>
        Public Sub 전표_SQL_읽기항목만들기_20200911()
            m_전표sql = "SELECT TOP 100 "
            m_전표sql = m_전표sql + "JS_1,"
            m_전표sql = m_전표sql + "JS_3,"
            m_전표sql = m_전표sql + "JS_5,"
            m_전표sql = m_전표sql + "JS_7,"
            m_전표sql = m_전표sql + "JS_9,"
            m_전표sql = m_전표sql + "JS_11,"
            m_전표sql = m_전표sql + "JS_17,"
            m_전표sql = m_전표sql + "JS_19,"
            m_전표sql = m_전표sql + "JS_41,"
            m_전표sql = m_전표sql + "JS_42,"
            m_전표sql = m_전표sql + "JS_43,"
            m_전표sql = m_전표sql + "JS_44,"
            m_전표sql = m_전표sql + "js_50,"
            m_전표sql = m_전표sql + "js_60,"
            m_전표sql = m_전표sql + "JS_61,"
            m_전표sql = m_전표sql + "JS_63,"
            m_전표sql = m_전표sql + "js_64,"
            m_전표sql = m_전표sql + "JS_66,"
            m_전표sql = m_전표sql + "JS_71,"
            m_전표sql = m_전표sql + "JS_72,"
            m_전표sql = m_전표sql + "js_74,"
            m_전표sql = m_전표sql + "js_75,"
            m_전표sql = m_전표sql + "js_76,"
            m_전표sql = m_전표sql + "js_77,"
            m_전표sql = m_전표sql + "invert,"
            m_전표sql = m_전표sql + "COLUMN_PRINT,"
            ' The last column has no trailing comma, so any clause added next must begin with its
            ' own separating space.
            m_전표sql = m_전표sql + "js_209"
        End Sub

        ''' <summary>
        ''' The panel is moved onto the form itself and brought to front at 200,200, so it sits
        ''' above other controls. The quantity box is cleared and focused for new input.
        ''' </summary>
        Private Sub OnShowInputPanel(ByVal e As System.Object, ByVal g As System.EventArgs)
            GetContentPanel().Visible = True
            GetContentPanel().Parent = Me
            GetContentPanel().BringToFront()
            GetContentPanel().Top = 200
            GetContentPanel().Left = 200
            DirectCast(GetQuantityInput9(), TextBox).Text = ""
            DirectCast(GetQuantityInput9(), Control).Focus()
        End Sub

        Private Sub OnHideInputPanel(ByVal e As System.Object, ByVal g As System.EventArgs)
            GetContentPanel().Visible = False
        End Sub

        Private Sub OnConfirmDelayClick(ByVal e As System.Object, ByVal g As System.EventArgs)
            On Error Resume Next
            _isMonitoring = True
            감시상태변경()
            Dim jscontact As Integer
            Dim jeonpyo_scr1contact As Integer
            Dim i As Integer
            ' Because errors resume on the next line, a failed cell read is detected from Err and
            ' stops before any server write.
            jeonpyo_scr1contact = 0
            ' The current row is copied into _selectedRowIndex4, so the later cell write goes to
            ' the row that was checked here.
            _selectedRowIndex4 = _currentRow
            Err.Clear()
            jeonpyo_scr1contact = GetAccountGrid().Rows(_selectedRowIndex4).Cells("서버송신용_파일1열_SCR1").Value
            If Err.Number <> 0 Then
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If
            ' A value above 1 in this cell makes the handler refuse the change and release
            ' monitoring before any server call.
            If jeonpyo_scr1contact > 1 Then
                MsgBox("정보가 변경된 상태 입니다(더블클릭하세요)", vbCritical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If
            ' Val gives 0 for text that is not numeric and reads only leading digits, so "12abc"
            ' becomes 12.
            jscontact = Val(GetQuantityInput9().TextNoComma)
            ' 개별 전표 부분 업데이트
            If 전표변경_기사콜표시_시간설정(jscontact) Then
                ' On success the grid cell is updated only after the procedure call and the item
                ' notification.
                DataAccess2.ServerRegistry.Server01.ExecuteSQL("EXEC SP_SET_CALL_DELAY ")
                ' The notification stamp comes from the local clock as HH:mm:ss, not from the
                ' server time.
                Dim dd As String = Format(Now(), "HH:mm:ss")
                ItemNotification.ItemNotifier.NotifyAllItems(dd)
                GetAccountGrid().Rows(_selectedRowIndex4).Cells("기사콜표시지연시간_SCR1").Value = jscontact
            Else
                MsgBox("변경 실패했읍니다", vbCritical)
            End If
            부분전표가들어왔을경우처리()

            ' Monitoring is released only after the slip refresh has finished.
            _isMonitoring = False
            감시상태변경()
            ' The current timestamp, converted to a Date, is passed with the row index so the row
            ' is recolored.
            Dim d As Date = CDate(ScriptTools.Helpers.FormatCurrentTimestamp())
            전표표시_선별색칠하기_2014_1128(_currentRow, d)
            GetContentPanel().Visible = False
        End Sub

        ''' <summary>
        ''' Stores the server time in _currentDateTime and builds the call with quoted values. A
        ''' delay of 30 and slip A1 give EXEC SP_SET_CALL_TIMEDELAY  '30' , 'A1'. A positive result
        ''' from ExecuteSQL counts as success and also runs SP_SET_CALL_DELAY. Any other result
        ''' shows a message, writes a log entry with StatusMessage and returns False.
        ''' </summary>
        Public Function 전표변경_기사콜표시_시간설정(ByVal I_기사콜표시지연시간 As Integer) As Boolean
            Dim tmp_str_now As String
            Dim szSELECT As String
            tmp_str_now = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2()
            _currentDateTime = tmp_str_now
            szSELECT = "EXEC SP_SET_CALL_TIMEDELAY "
            szSELECT = szSELECT & " '" & I_기사콜표시지연시간 & "' "
            szSELECT = szSELECT & ", '" & _slipNumber & "'"
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(szSELECT) > 0 Then
                전표변경_기사콜표시_시간설정 = True
                DataAccess2.ServerRegistry.Server01.ExecuteSQL("EXEC SP_SET_CALL_DELAY ")
            Else
                MsgBox("조회 실패했읍니다", vbCritical)
                App.Configuration.RecordLoader.InsertLogEntry(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.branchName, "전표 변경-기사표시지연콜 시간설정" & AppGlobals.GlobalState.StatusMessage)
                전표변경_기사콜표시_시간설정 = False
            End If
        End Function

        Private Sub OnAssignVoucherClick(ByVal e As System.Object, ByVal g As System.EventArgs)
            '부분가산
            On Error Resume Next
            _isMonitoring = True
            감시상태변경()
            ' Accounts below level 2 are stopped before any prompt or server work.
            If _accountLevel < 2 Then
                MsgBox("이부분 스캔하지선택 동작안합니다", vbCritical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If
            If MsgBox(AppGlobals.GlobalState.branchName & "번으로 가산입력 하시겠습니까", vbYesNo) <> vbYes Then
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If
            Dim m_결제타잎 As Integer
            m_결제타잎 = Val(_rowValues(24))
            ' Only a seven-character branch code that compares as a string at or above 1900000
            ' continues. For example, 1900123 passes, while 190012 (too short) and 1899999 stop.
            If _branchCode.Length = 7 And _branchCode >= "1900000" Then
            Else
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If
            Dim sqlserv As String
            sqlserv = ""
            ' Marks each row whose js_1 equals the branch code: revision becomes the server time,
            ' js_64 becomes 4, js_7 is added to js_66 (1000 plus 200 gives 1200) and js_19 gets
            ' the partial-addition label. Quotes in the code are doubled before they go into the
            ' WHERE clause.
            sqlserv = "UPDATE "
            sqlserv = sqlserv & " TB_JEONPYO_20154 SET"
            sqlserv = sqlserv & "  revision = getdate()"
            sqlserv = sqlserv & ", js_64 = 4,"
            sqlserv = sqlserv & "  js_66 = js_66 + js_7,"
            sqlserv = sqlserv & "  js_19 = ' 부분가산(잔액환입)'"
            sqlserv = sqlserv & " WHERE js_1 =  '" & Replace(_branchCode, "'", "''") & "' "
            Dim hit_cnt As Long
            hit_cnt = DataAccess2.ServerRegistry.Server01.ExecuteSQL(sqlserv)
            If hit_cnt = 1 Then
            Else
            End If
            ' Server time, not local time, stamps this notification.
            Dim dd As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2()
            DataAccess2.ServerRegistry.Server01.ExecuteSQL("")
            ItemNotification.ItemNotifier.NotifyItems(dd)
            ' The call wait state is reset to 0 before the slip list is reloaded.
            _callWaitState = 0
            전표가들어왔을경우_2023()
        End Sub
    End Class
End Namespace
