' Keeps the control-call and waiting-call settings in step between the form's checkboxes and
' inputs, the member flags, and a settings file kept per database. It also assigns drivers to
' dispatch slips from map or grid selections. Saving copies the controls into the flags, writes
' seventeen values in a fixed order, then repaints the controls; loading reads that same order
' back and repaints. Checkbox handlers enable or disable panels, and two timer handlers drive
' map-click selection and periodic slip assignment, each stopping its timer while it works.
Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slot of DispatchRecordFields that is blanked during driver assignment; slots 20 and 22
    ''' beside it are written by literal index.
    ''' </summary>
    Private Const RecordFieldIndex As Integer = 21

    ''' <summary>
    ''' Saved as the second value of the settings file; mirrored into GetRejectCheckBox and
    ''' ShowAllCheckBox.
    ''' </summary>
    Private AutoAssignDisabled As Boolean
    ''' <summary>
    ''' Saved as the eighth value; after saving it is also copied into GetWaitingCallCountInput.
    ''' </summary>
    Private GroupSize As Integer
    ''' <summary>
    ''' Saved as the sixteenth value and shown through CheckBox2.
    ''' </summary>
    Private SecondaryOptionEnabled As Boolean

    ''' <summary>
    ''' Copies every control into its flag, writes the file, and then calls 해당설정_표시하기 so that paired
    ''' controls match what was saved.
    ''' </summary>
    Public Sub 관제콜설정_저장하기()
        ' While this mode is on, a numeric field that fails to parse skips its assignment, so that
        ' value keeps its previous contents instead of stopping the save.
        On Error Resume Next
        Dim 파일열림 As Boolean = False

        If GetAcceptCheckBox().Checked = True Then
            AutoAssignEnabled = True
        Else
            AutoAssignEnabled = False
        End If

        If GetRejectCheckBox().Checked = True Then
            AutoAssignDisabled = True
        Else
            AutoAssignDisabled = False
        End If

        If GetGroupCallCheckBox().Checked = True Then
            UseRangeFilter = True
        Else
            UseRangeFilter = False
        End If

        If GetAutoAssignCheckBox().Checked = True Then
            SuspendDispatch = True
        Else
            SuspendDispatch = False
        End If

        ' Fix truncates toward zero, so "12.7" becomes 12 and "-3.9" becomes -3.
        MaxCallCount = Fix(GetMinDistanceSettingInput().TextNoComma)
        SecondaryLimit = Fix(GetMaxDistanceSettingInput().TextNoComma)

        If GetManualCallCheckBox().Checked = True Then
            GroupingEnabled = True
            ' Keeps the waiting-call checkbox identical to the manual-call checkbox whenever
            ' settings are saved.
            GetCheckBoxWaitCall().Checked = True
        Else
            GetCheckBoxWaitCall().Checked = False
            GroupingEnabled = False
        End If

        GroupSize = Fix(GetWaitingCallCountSettingInput().TextNoComma)
        GetWaitingCallCountInput().Text = GroupSize

        If GetPriorityCheckBox().Checked = True Then
            AutoCloseEnabled = True
        Else
            AutoCloseEnabled = False
        End If

        AutoCloseMinutes = Fix(GetPriorityInput().TextNoComma)

        If GetDistanceCheckBox().Checked = True Then
            PlaySound = True
        Else
            PlaySound = False
        End If

        ' A blank slip content is replaced with "10000" before storing, so the file never holds an
        ' empty value for it.
        If GetSlipContentTextBox().Text = "" Then
            GetSlipContentTextBox().Text = "10000"
        End If

        DefaultSlipContent = GetSlipContentTextBox().Text

        If CheckBox1.Checked = True Then
            ShowOnMap = True
        Else
            ShowOnMap = False
        End If

        If CheckBox2.Checked = True Then
            SecondaryOptionEnabled = True
        Else
            SecondaryOptionEnabled = False
        End If

        If GetAutoClickCheckBox().Checked = True Then
            ShowAllDrivers = True
        Else
            ShowAllDrivers = False
        End If

        ' Only the file step reports failure; the control-to-flag copying above stays silent on
        ' errors.
        On Error GoTo 저장실패
        ' The path is the application directory, then 관제콜설정_저장하기, then DatabaseName, then .DP.
        ' With DatabaseName "A", the file is 관제콜설정_저장하기A.DP. Output mode replaces any earlier
        ' contents.
        FileOpen(1, My.Application.Info.DirectoryPath & "\관제콜설정_저장하기" & AppGlobals.GlobalState.DatabaseName & ".DP", OpenMode.Output)
        파일열림 = True
        ' This write order must match the Input order in 관제콜설정_읽어오기 exactly; inserting or moving a
        ' value shifts every later field on load.
        Write(1, AutoAssignEnabled)
        Write(1, AutoAssignDisabled)
        Write(1, SuspendDispatch)
        Write(1, MaxCallCount)
        Write(1, SecondaryLimit)
        Write(1, UseRangeFilter)
        Write(1, GroupingEnabled)
        Write(1, GroupSize)
        Write(1, AutoCloseEnabled)
        Write(1, AutoCloseMinutes)
        Write(1, PlaySound)
        Write(1, DefaultSlipContent)
        Write(1, AppGlobals.GlobalState.AgencyProvince)
        Write(1, AppGlobals.GlobalState.AgencyDistrict)
        Write(1, ShowOnMap)
        Write(1, SecondaryOptionEnabled)
        Write(1, ShowAllDrivers)
        FileClose(1)

        해당설정_표시하기()
        ' Keeps a successful save from running into the failure handler.
        Exit Sub

저장실패:
        MsgBox("저장실패", MsgBoxStyle.Critical)
        ' Resume clears the error state before cleanup. The file is closed only if FileOpen had
        ' succeeded, as tracked by 파일열림.
        Resume 저장정리
저장정리:
        On Error Resume Next
        If 파일열림 = True Then
            FileClose(1)
        End If

    End Sub
    ''' <summary>
    ''' Loads the seventeen values in save order, then repaints the controls.
    ''' </summary>
    Public Sub 관제콜설정_읽어오기()

        ' If the file is missing or short, each failing Input is skipped and that member keeps its
        ' current value. The controls are still repainted from whatever the members hold.
        On Error Resume Next

        FileOpen(1, My.Application.Info.DirectoryPath & "\관제콜설정_저장하기" & AppGlobals.GlobalState.DatabaseName & ".DP", OpenMode.Input)
        Input(1, AutoAssignEnabled)
        Input(1, AutoAssignDisabled)
        Input(1, SuspendDispatch)
        Input(1, MaxCallCount)
        Input(1, SecondaryLimit)
        Input(1, UseRangeFilter)
        Input(1, GroupingEnabled)
        Input(1, GroupSize)
        Input(1, AutoCloseEnabled)
        Input(1, AutoCloseMinutes)
        Input(1, PlaySound)
        Input(1, DefaultSlipContent)
        Input(1, AppGlobals.GlobalState.AgencyProvince)
        Input(1, AppGlobals.GlobalState.AgencyDistrict)
        Input(1, ShowOnMap)
        Input(1, SecondaryOptionEnabled)
        Input(1, ShowAllDrivers)
        FileClose(1)

        해당설정_표시하기()

    End Sub

    ''' <summary>
    ''' Pushes every member value back into the controls. It also enables or disables the settings
    ''' panels, the priority panel and the group panel to match the flags.
    ''' </summary>
    Public Sub 해당설정_표시하기()

        GetAcceptCheckBox().Checked = AutoAssignEnabled
        ' Some flags drive two controls at once, so both copies stay consistent after loading or
        ' saving.
        EnableCheckBox.Checked = AutoAssignEnabled

        GetRejectCheckBox().Checked = AutoAssignDisabled
        ShowAllCheckBox.Checked = AutoAssignDisabled

        GetEnableCheckBox().Checked = SuspendDispatch
        GetAutoAssignCheckBox().Checked = SuspendDispatch

        ' While dispatch is suspended, both settings panels are locked.
        If SuspendDispatch = True Then
            GetSettingsPanel().Enabled = False
            GetSettingsPanel2().Enabled = False
        Else
            GetSettingsPanel().Enabled = True
            GetSettingsPanel2().Enabled = True
        End If

        GetMinDistanceInput().Text = MaxCallCount
        GetMaxDistanceInput().Text = SecondaryLimit
        GetMinDistanceSettingInput().Text = MaxCallCount
        GetMaxDistanceSettingInput().Text = SecondaryLimit

        GetGroupCallCheckBox().Checked = UseRangeFilter

        GetManualCallCheckBox().Checked = GroupingEnabled

        If GroupingEnabled = True Then
            GetPriorityPanel().Enabled = True
        Else
            GetPriorityPanel().Enabled = False
        End If

        GetWaitingCallCountSettingInput().Text = GroupSize

        GetPriorityCheckBox().Checked = AutoCloseEnabled

        If AutoCloseEnabled = True Then
            GetGroupPanel().Enabled = True
        Else
            GetGroupPanel().Enabled = False
        End If

        GetPriorityInput().Text = AutoCloseMinutes

        GetDistanceCheckBox().Checked = PlaySound

        GetSlipContentTextBox().Text = DefaultSlipContent

        If SecondaryOptionEnabled = True Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If

        If ShowOnMap = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        If ShowAllDrivers = True Then
            GetAutoClickCheckBox().Checked = True
        Else
            GetAutoClickCheckBox().Checked = False
        End If

    End Sub

    Private Sub OnHideDetailPanel(sender As Object, e As EventArgs)
        GetDetailPanel().Visible = False
    End Sub

    Private Sub OnEventIgnored(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Live toggle of the suspend checkbox. Only the first settings panel follows it here; both
    ''' panels are set when 해당설정_표시하기 runs.
    ''' </summary>
    Private Sub OnSuspendChanged(sender As Object, e As EventArgs)
        If GetAutoAssignCheckBox().Checked = True Then
            GetSettingsPanel().Enabled = False
        Else
            GetSettingsPanel().Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Two separate handlers react to the manual-call checkbox, one for the group panel and one for
    ''' the priority panel.
    ''' </summary>
    Private Sub OnManualCallChangedGroupPanel(sender As Object, e As EventArgs)
        If GetManualCallCheckBox().Checked = True Then
            GetGroupPanel().Enabled = True
        Else
            GetGroupPanel().Enabled = False
        End If

    End Sub

    Private Sub OnManualCallChangedPriorityPanel(sender As Object, e As EventArgs)
        If GetManualCallCheckBox().Checked = True Then
            GetPriorityPanel().Enabled = True
        Else
            GetPriorityPanel().Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reopening the panel reloads from the file, so any unsaved edits in the controls are replaced
    ''' by the stored values.
    ''' </summary>
    Private Sub OnTogglePanelClick(sender As Object, e As EventArgs)
        If GetDetailPanel().Visible = True Then
            GetDetailPanel().Visible = False
        Else
            관제콜설정_읽어오기()
            GetDetailPanel().Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the agency location picker, which receives the current province and district, and
    ''' rolls both back if the picker reports cancellation.
    ''' </summary>
    Private Sub OnSetAgencyLocationClick(sender As Object, e As EventArgs)

        Dim KD_새주소 As String = ""


        ' Defaults are seeded only when both values are blank. If just one is blank, both are left
        ' as they are.
        If AppGlobals.GlobalState.AgencyProvince.Trim = "" And AppGlobals.GlobalState.AgencyDistrict.Trim = "" Then
            AppGlobals.GlobalState.AgencyProvince = AppGlobals.GlobalState.DefaultProvince
            AppGlobals.GlobalState.AgencyDistrict = AppGlobals.GlobalState.DefaultDistrict
        End If

        ' Backups taken before the picker runs, so a cancel restores exactly what was there.
        Dim BK_시도 As String = AppGlobals.GlobalState.AgencyProvince
        Dim BK_시군구 As String = AppGlobals.GlobalState.AgencyDistrict

        frm_0_설정_대리점위치지정.시작(AppGlobals.GlobalState.AgencyProvince, AppGlobals.GlobalState.AgencyDistrict, KD_새주소)

        If AppGlobals.GlobalState.LocationSelectCancelled = True Then
            AppGlobals.GlobalState.AgencyProvince = BK_시도
            AppGlobals.GlobalState.AgencyDistrict = BK_시군구
            Exit Sub
        End If


    End Sub


    ''' <summary>
    ''' The timer is stopped during slip assignment so that a slow run cannot be re-entered by the
    ''' next tick, and it is restarted afterwards.
    ''' </summary>
    Private Sub OnMapTimerTick(sender As Object, e As EventArgs)
        GetRefreshTimer2().Stop()
        선택전표_기사배정하기_20250631()
        GetRefreshTimer2().Start()
    End Sub

    ''' <summary>
    ''' Fills the shared DispatchRecordFields for a driver assignment, hands them to the batch-call
    ''' slip update for S_전표번호, and commits and notifies only if that update returns True.
    ''' </summary>
    Public Sub 기사배정하기_20250631(s기사명 As String, S해당기사_대리점명 As String, L_기사RECNO As Long, S_전표번호 As String)

        Dim KD_SQL As String = ""

        ' One server timestamp is used for both the status time and the assignment time, so the
        ' two fields match.
        Dim 현재시간 As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2()

        DispatchRecordFields(1) = "기사배정" '상태
        DispatchRecordFields(3) = 현재시간 '시간
        SlipFields(5) = ""
        DispatchRecordFields(5) = s기사명   '기사명
        AppGlobals.GlobalState.branchName = DispatchRecordFields(5)
        ItemNotification.ItemNotifier.SecondaryValue = L_기사RECNO
        ' Appends a comma and the selected driver key to slot 9. For example, "A" with key "K"
        ' becomes "A,K", and an empty slot becomes ",K".
        DispatchRecordFields(9) = DispatchRecordFields(9) & "," & AppGlobals.GlobalState.SelectedDriverKey & ""


        DispatchRecordFields(11) = ""
        DispatchRecordFields(13) = S해당기사_대리점명 '기사사업소명
        ' Slot 13 takes the office name passed in, while slot 19 takes AgencyName by way of
        ' SelectedDriverOffice.
        AppGlobals.GlobalState.SelectedDriverOffice = AgencyName

        DispatchRecordFields(19) = AppGlobals.GlobalState.SelectedDriverOffice
        DispatchRecordFields(20) = 현재시간 '배정일시

        DispatchRecordFields(RecordFieldIndex) = ""
        DispatchRecordFields(22) = ""
        AppGlobals.GlobalState.BatchAssignResult = 1
        AppGlobals.GlobalState.retryCount = 1

        If 전표내용변경_D_묶음콜_20241018("", S_전표번호) = True Then
            DataAccess2.ServerRegistry.Server01.ExecuteSQL("commit")
            ItemNotification.ItemNotifier.NotifyItems(현재시간)

        Else
            MsgBox("등록실패", MsgBoxStyle.Critical)
        End If

    End Sub


    ''' <summary>
    ''' Sets AnyDriverSelected to 1 if any row's first cell is checked, otherwise to 0.
    ''' SelectedDriverRecNo takes the RECNO of the last checked row, because later rows overwrite
    ''' earlier ones; an empty grid leaves it unchanged.
    ''' </summary>
    Public Sub DBG_기사명_선택기사_갯수확인하기()

        AnyDriverSelected = 0
        For iii = 0 To WaitingCallGrid.RowCount - 1

            If WaitingCallGrid.Rows(iii).Cells(0).Value = True Then
                AnyDriverSelected = 1
                SelectedDriverRecNo = Fix(WaitingCallGrid.Rows(iii).Cells("RECNO").Value.ToString.Trim())
            End If

        Next

    End Sub


    ''' <summary>
    ''' The map-click timer acts as a one-shot. The IsMapSelecting flag blocks re-entry, and the
    ''' timer is stopped before any grid work.
    ''' </summary>
    Private Sub ApplySelectionMode(sender As Object, e As EventArgs) Handles tim_지도클릭_상점기사선택.Tick
        If IsMapSelecting = True Then Exit Sub
        IsMapSelecting = True
        tim_지도클릭_상점기사선택.Stop()


        Select Case AppGlobals.GlobalState.MapSelectionLevel

            Case "일반콜필터_기사명"


                ' For driver-name selection, all checkboxes are cleared, then only the first row
                ' whose trimmed name matches is selected and scrolled into view.
                If WaitingCallGrid.RowCount > 0 Then
                    WaitingCallGrid.ClearSelection()

                    For iii = 0 To WaitingCallGrid.RowCount - 1

                        WaitingCallGrid.Rows(iii).Cells(0).Value = False

                    Next

                    For iii = 0 To WaitingCallGrid.RowCount - 1
                        If WaitingCallGrid.Rows(iii).Cells("기사명").Value.ToString.Trim = AppGlobals.GlobalState.MapSelectedName.Trim Then
                            IsMapSelecting = True


                            WaitingCallGrid.ClearSelection()
                            WaitingCallGrid.Rows(iii).Selected = True
                            WaitingCallGrid.FirstDisplayedScrollingRowIndex = iii
                            WaitingCallGrid.Rows(iii).Selected = True

                            DBG_기사명_선택기사_갯수확인하기()

                            GetRefreshTimer().Stop()

                            기사_전체기사_위치_지도표시하기_20250625("일반콜필터_기사명")


                            Exit For
                        End If
                    Next

                Else
                    IsMapSelecting = False
                End If

            Case "전체기사_현위치_상점명"
                If GroupCallGrid.RowCount > 0 Then
                    For iii = 0 To GroupCallGrid.RowCount - 1

                        GroupCallGrid.Rows(iii).Cells(0).Value = False

                    Next
                    GroupCallGrid.ClearSelection()
                    For iii = 0 To GroupCallGrid.RowCount - 1
                        ' "Not a <> b" is an equality test, so every matching store row is checked
                        ' and selected, not just the first.
                        If Not GroupCallGrid.Rows(iii).Cells("상점명").Value.ToString.Trim <> AppGlobals.GlobalState.MapSelectedName.Trim Then
                            GroupCallGrid.Rows(iii).Cells(0).Value = True
                            GroupCallGrid.Rows(iii).Selected = True

                        Else

                        End If
                    Next

                    IsMapSelecting = False
                Else
                    IsMapSelecting = False
                End If


            Case "배차사무실1"

                If GroupCallGrid.RowCount > 0 Then
                    For iii = 0 To GroupCallGrid.RowCount - 1

                        GroupCallGrid.Rows(iii).Cells(0).Value = False

                    Next
                    GroupCallGrid.ClearSelection()
                    For iii = 0 To GroupCallGrid.RowCount - 1
                        ' Same matching as the store case, applied to the driver-name column of
                        ' GroupCallGrid.
                        If Not GroupCallGrid.Rows(iii).Cells("기사명").Value.ToString.Trim <> AppGlobals.GlobalState.MapSelectedName.Trim Then
                            GroupCallGrid.Rows(iii).Cells(0).Value = True
                            GroupCallGrid.Rows(iii).Selected = True

                        Else

                        End If
                    Next

                    IsMapSelecting = False
                Else
                    IsMapSelecting = False
                End If

            ' Unknown selection levels only release the re-entry flag.
            Case Else
                IsMapSelecting = False

        End Select

    End Sub

    ''' <summary>
    ''' Accepts its event and does nothing.
    ''' </summary>
    Private Sub OnEventIgnoredAlt(sender As Object, e As EventArgs)

    End Sub
End Class
End Namespace
