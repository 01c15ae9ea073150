' Handles mouse-down on the admin form's menu items and routes each click by the sender's Name. It
' first updates the button image and, for most items, runs an operator check. A second Select Case
' then either switches MainTabControl pages, toggles one of several panels, or opens a modal
' dialog. Most actions share one guard: when GlobalState.PermissionMode is 1 and the needed
' permission flag is 0, 대리점권한설정_사용자입력하기 lets the user re-enter credentials and the flag is read
' again. If it is still 0, a message is shown and the handler exits. Permission flags and the
' _dispatchActive toggle outlive the call, so one click's outcome shapes the next.
Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports App.DataAccess
Imports DataAccess2
Imports DealerPanelImages

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form


    ''' <summary>
    ''' sender is typed Object, so sender.Name is resolved by late binding at run time; a sender
    ''' without a Name member raises an error here rather than at compile time.
    ''' </summary>
    Private Sub HandleMenuMouseDown(sender As Object, e As MouseEventArgs)


        ' The image update runs before any permission check, so the clicked button changes
        ' appearance even when access is refused further down.
        Call ImageSwitcher.SetSelectionButtonImage(sender)


        ' Both Select Case blocks compare this Name, some against literal names and others against
        ' strings from StringTable, so renaming a control silently changes which branch runs.
        Dim gubun As String = sender.Name
#Region "담당자체크"

        Select Case gubun

            ' These five items skip the operator check; the empty case body is what exempts them.
            Case "mi_m1", "mi_m2", "mi_m3", "mi_m4", "mi_m5"


            Case Else


                ' The check applies only in PermissionMode 1 and is bypassed when DatabaseName
                ' equals resource 802208, AutoStart is set or ReportBuilder.ItemTotal is -1. Or,
                ' not OrElse, is used, so every operand is evaluated. The prompt appears when no
                ' user id is stored or PermissionConfirmed is not 1. A pv_m2 click can therefore
                ' prompt twice: once here and again below if CallPermission is still 0.
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(802208) Or Defaults.AutoStart Or ReportBuilder.ItemTotal = -1 Then
                    Else
                        If GlobalState.LoginUserId = "" Or GlobalState.PermissionConfirmed <> 1 Then
                            대리점권한설정_사용자입력하기()
                        End If
                    End If
                Else
                End If


        End Select
#End Region

        ' Case expressions that call GetResourceString are evaluated in order at run time until
        ' one matches; a name that matches none falls to Case Else.
        Select Case gubun
            Case "pv_m1"
                ' pv_m1 has no permission guard, so tab page 0 is reachable whatever the flags
                ' hold.
                MainTabControl.SelectedIndex = 0
                _dispatchActive = False
            Case "pv_m2"
                ' If the prompt sets CallPermission to a nonzero value, the recheck passes and the
                ' tab opens in the same click. Otherwise Exit Sub leaves the tab and
                ' _dispatchActive unchanged.
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.CallPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.CallPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                ' Each page switch clears _dispatchActive, so the next pv_m4 to pv_m7 click starts
                ' its toggle from the hidden state.
                MainTabControl.SelectedIndex = 1
                _dispatchActive = False
            Case "pv_m3"
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.DispatchPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.DispatchPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                MainTabControl.SelectedIndex = 2
                _dispatchActive = False
            Case "pv_m4"
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.SettingsPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.SettingsPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                ' pv_m4 through pv_m7 share the single _dispatchActive flag, which does not record
                ' which panel it belongs to. Trace: pv_m4 sets it True and shows ThirdPanel2. A
                ' following pv_m5 click finds True, sets it False and hides FooterPanel3, so pv_m5
                ' needs a second click to show its panel.
                If _dispatchActive Then
                    _dispatchActive = False
                    ThirdPanel2.Visible = False
                Else
                    _dispatchActive = True
                    ThirdPanel2.Visible = True
                End If
            Case "pv_m5"
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.SettingsPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.SettingsPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                If _dispatchActive Then
                    _dispatchActive = False
                    FooterPanel3.Visible = False
                Else
                    _dispatchActive = True
                    FooterPanel3.Visible = True
                End If
            Case "pv_m6"
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.SettingsPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.SettingsPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                If _dispatchActive Then
                    _dispatchActive = False
                    ContentPanel5.Visible = False
                Else
                    _dispatchActive = True
                    ContentPanel5.Visible = True
                End If
            Case "pv_m7"
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.SalesPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.SalesPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                If _dispatchActive Then
                    _dispatchActive = False
                    SecondPanel2.Visible = False
                Else
                    _dispatchActive = True
                    SecondPanel2.Visible = True
                End If
            ' Same guard, keyed on SettingsPermission.
            Case StringTable.StringTable.GetResourceString(802748)
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.SettingsPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.SettingsPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                ' ShowDialog blocks, so the tab reset and image reloads below run only after the
                ' dialog closes. GetIconPictureBox is assigned twice, and the later
                ' IconImageSelected assignment is the one that remains.
                frm_0_0_상점관리A.ShowDialog()
                MainTabControl.SelectedIndex = 0
                GlobalState.SelectedMenu = StringTable.StringTable.GetResourceString(802840)
                GetIconPictureBox.Image = frm_버턴모음.IconImage.Image
                LogoPictureBox2.Image = frm_버턴모음.LogoImage2.Image
                GetPhotoPictureBox.Image = frm_버턴모음.PhotoImage.Image
                GetBannerPictureBox.Image = frm_버턴모음.BannerImage.Image
                GetLogoPictureBox.Image = frm_버턴모음.LogoImage.Image
                GetIconPictureBox.Image = frm_버턴모음.IconImageSelected.Image
                _dispatchActive = False
                SecondPanel2.Visible = False
                ThirdPanel2.Visible = False
            ' Panels are hidden and the flag cleared before the guard, so they stay hidden even
            ' when access is then refused.
            Case StringTable.StringTable.GetResourceString(802860)
                _dispatchActive = False
                SecondPanel2.Visible = False
                ThirdPanel2.Visible = False
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.DispatchPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.DispatchPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                ' The charge dialogs open only when ServiceType equals one of two resource
                ' strings; any other value gets the message instead. RetryCount 1 selects the
                ' virtual-account dialog.
                If GlobalState.ServiceType = StringTable.StringTable.GetResourceString(802952) Or GlobalState.ServiceType = StringTable.StringTable.GetResourceString(802962) Then
                    If Defaults.RetryCount = 1 Then
                        ' This branch writes 1 to Defaults.WindowWidth before the shared
                        ' virtual-account dialog, and the other charge branch writes 2 before the
                        ' same dialog.
                        Defaults.WindowWidth = 1
                        ' ChargeDialogOpen is True only while one of the modal charge dialogs is
                        ' open; it is reset once either dialog returns.
                        GlobalState.ChargeDialogOpen = True
                        Frm_가상계좌_상점기사충전하기.ShowDialog()
                    Else
                        GlobalState.ChargeDialogOpen = True
                        Frm_상점충전하기.ShowDialog()
                    End If
                    GlobalState.ChargeDialogOpen = False
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(802970), MsgBoxStyle.Critical)
                End If
            Case StringTable.StringTable.GetResourceString(803002)
                _dispatchActive = False
                SecondPanel2.Visible = False
                ThirdPanel2.Visible = False
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.SettingsPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.SettingsPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                ' The window state is set before ShowDialog, so the form opens maximized.
                DeliveryAreaSettingsForm.WindowState = FormWindowState.Maximized
                변경전동이름저장하기_20170217()
                ' ShowDialog blocks, so the call below runs only after the user closes the form.
                ' The save call above runs before the form is shown.
                DeliveryAreaSettingsForm.ShowDialog()
                거리요금제설정_배달가능지역_변경확인_20170217()
            Case StringTable.StringTable.GetResourceString(803094)
                _dispatchActive = False
                SecondPanel2.Visible = False
                ThirdPanel2.Visible = False
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.SettingsPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.SettingsPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                If GlobalState.ServiceType = StringTable.StringTable.GetResourceString(803186) Or GlobalState.ServiceType = StringTable.StringTable.GetResourceString(803196) Then
                    ' SettlementLoaded is cleared before the modal form opens; Close runs after
                    ' ShowDialog returns.
                    GlobalState.SettlementLoaded = False
                    ShopSettlementForm.ShowDialog()
                    ShopSettlementForm.Close()
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(803204), MsgBoxStyle.Critical)
                End If
            Case StringTable.StringTable.GetResourceString(803236)
                _dispatchActive = False
                SecondPanel2.Visible = False
                ThirdPanel2.Visible = False
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.SettingsPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.SettingsPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                ' Same ServiceType gate as the charge branches, using a different pair of resource
                ' strings.
                If GlobalState.ServiceType = StringTable.StringTable.GetResourceString(803328) Or GlobalState.ServiceType = StringTable.StringTable.GetResourceString(803338) Then
                    frm_0_설정_배달도착시간설정.ShowDialog()
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(803346), MsgBoxStyle.Critical)
                End If
            Case StringTable.StringTable.GetResourceString(803378)
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.SalesPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.SalesPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                ' Tab page 4 is guarded by SalesPermission, not SettingsPermission.
                MainTabControl.SelectedIndex = 4
                _dispatchActive = False
                SecondPanel2.Visible = False
                ThirdPanel2.Visible = False
            Case StringTable.StringTable.GetResourceString(803470)
                ' The query yields 1 when 설정_인원카운트_미운영 holds a row whose 키값 equals MemberNumber
                ' once hyphens are stripped on both sides, and 0 otherwise. For example,
                ' MemberNumber "12-34" matches 키값 "1234". Single quotes in MemberNumber are
                ' doubled before concatenation.
                Dim sql As String = ""
                sql = "select "
                sql += " case when (select count(*) as cnt from 설정_인원카운트_미운영 where (replace(키값,'-','') = REPLACE(N'" & Replace(GlobalState.MemberNumber, "'", "''") & "' ,'-','') )) = 0 then 0 else 1 end as cnt "
                Dim rs1 As SqlDataReader = Nothing
                Dim sqlst1 As New SqlConnection
                ' tunchk starts at 0 and changes only when a row is read. When no row is read, the
                ' handler goes on to the guard below.
                Dim tunchk As Integer = 0
                ' On Error Resume Next stays in effect for the rest of the procedure, so a
                ' run-time error in any later statement continues with the next one instead of
                ' leaving the handler.
                On Error Resume Next
                ServerRegistry.Database.GetReader(sqlst1, sql, rs1)
                If rs1.Read Then
                    tunchk = Val("" & rs1("cnt"))
                Else
                End If
                ' The reader and connection are released before the result is acted on, including
                ' on the early exit that follows.
                ServerRegistry.Database.CloseReader(sqlst1, rs1)
                ' A match ends the handler with no message and leaves the panels and flag as they
                ' were.
                If tunchk = 1 Then
                    Exit Sub
                End If
                _dispatchActive = False
                SecondPanel2.Visible = False
                ThirdPanel2.Visible = False
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.DispatchPermission = 0 Then
                        대리점권한설정_사용자입력하기()
                        If GlobalState.DispatchPermission = 0 Then
                            MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                            Exit Sub
                        End If
                    End If
                End If
                On Error Resume Next
                If GlobalState.DispatchPermission = 0 And GlobalState.PermissionMode = 1 And Not Defaults.AutoStart Then
                    MsgBox(StringTable.StringTable.GetResourceString(803822), MsgBoxStyle.Critical, StringTable.StringTable.GetResourceString(803858))
                    Exit Sub
                End If
                ' RetryCount 1 selects the virtual-account dialog here too, with WindowWidth 2;
                ' otherwise the agency charge dialog opens.
                If GlobalState.ServiceType = StringTable.StringTable.GetResourceString(803888) Or GlobalState.ServiceType = StringTable.StringTable.GetResourceString(803898) Then
                    If Defaults.RetryCount = 1 Then
                        Defaults.WindowWidth = 2
                        GlobalState.ChargeDialogOpen = True
                        Frm_가상계좌_상점기사충전하기.ShowDialog()
                    Else
                        GlobalState.ChargeDialogOpen = True
                        frm_대리점충전하기.ShowDialog()
                    End If
                    GlobalState.ChargeDialogOpen = False
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(803906), MsgBoxStyle.Critical)
                End If
            Case StringTable.StringTable.GetResourceString(803938)
                _dispatchActive = False
                SecondPanel2.Visible = False
                ThirdPanel2.Visible = False
                ' The prompt runs only when DispatchPermission and SalesPermission are both 0, so
                ' either flag being nonzero opens the report. After the prompt, only
                ' SalesPermission is rechecked.
                If GlobalState.PermissionMode = 1 Then
                    If GlobalState.DispatchPermission = 0 Then
                        If GlobalState.SalesPermission = 0 Then
                            대리점권한설정_사용자입력하기()
                            If GlobalState.SalesPermission = 0 Then
                                MsgBox("해당 화면을 열 수 있는 권한이 없습니다", MsgBoxStyle.Critical, "로그인 계정 권한 체크")
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                SalesReportForm.ShowDialog()
            Case StringTable.StringTable.GetResourceString(804030)
                ' No guard: this dialog opens for every user who reaches this branch.
                Frm_0_0_2_대리점관리_2025_07.ShowDialog()
            Case StringTable.StringTable.GetResourceString(804052)
                ' The panel is placed 53 pixels from the top and 17 pixels plus _chatWidth in from
                ' the form's right edge. For example, Width 1280 and _chatWidth 300 give Left 963.
                GetPanelThree.Top = 53
                GetPanelThree.Left = Me.Width - (_chatWidth + 17)
                GetPanelThree.BringToFront()
                SelectionComboBox1.Text = GlobalState.AgencyName
                ' The head-office side panel and region combo are filled only for head office; for
                ' other users they keep their previous state.
                If GlobalState.IsHeadOffice Then
                    GetSidePanel3.Visible = True
                    ' RegionMode 0 and 1 map to two resource strings; any other value, including
                    ' negatives, falls to the third.
                    Select Case GlobalState.RegionMode
                        Case 0
                            GetRegionComboBox.Text = StringTable.StringTable.GetResourceString(804072)
                        Case 1
                            GetRegionComboBox.Text = StringTable.StringTable.GetResourceString(804084)
                        Case Else
                            GetRegionComboBox.Text = StringTable.StringTable.GetResourceString(804094)
                    End Select
                End If
                ' Each option is stored as an integer; only 1 checks its box and any other value
                ' unchecks it.
                If GlobalState.PrintOption = 1 Then
                    GetPrintCheckBox.Checked = True
                Else
                    GetPrintCheckBox.Checked = False
                End If
                If GlobalState.ExportOption = 1 Then
                    GetExportCheckBox4.Checked = True
                Else
                    GetExportCheckBox4.Checked = False
                End If
                If GlobalState.ShowAllOption = 1 Then
                    GetShowAllCheckBox.Checked = True
                Else
                    GetShowAllCheckBox.Checked = False
                End If
                If GlobalState.AutoRefreshOption = 1 Then
                    GetRefreshCheckBox.Checked = True
                Else
                    GetRefreshCheckBox.Checked = False
                End If
                If GlobalState.ActiveOption = 1 Then
                    GetActiveCheckBox7.Checked = True
                Else
                    GetActiveCheckBox7.Checked = False
                End If
                If GlobalState.IsHeadOffice Then
                    GetFourthCheckBox.Visible = True
                Else
                    GetFourthCheckBox.Visible = False
                End If
                ' Visibility flips on every click, while the controls above are refreshed from
                ' GlobalState on both the opening and the closing click.
                If GetPanelThree.Visible Then
                    GetPanelThree.Visible = False
                Else
                    GetPanelThree.Visible = True
                End If
                If GlobalState.ExtraOption = 1 Then
                    GetCheckBox32.Checked = True
                Else
                    GetCheckBox32.Checked = False
                End If
                ' As with GetFourthCheckBox, the button is shown only to head office and hidden
                ' from everyone else.
                If GlobalState.IsHeadOffice Then
                    GetActionButton4.Visible = True
                Else
                    GetActionButton4.Visible = False
                End If
                가배정표시_20240716()
                기사우선콜지정_표시하기_일괄()
            ' The statistics selection is called with 0 for this item.
            Case StringTable.StringTable.GetResourceString(804104)
                통계설정_선택_20250404(0)
            ' Any name that no earlier case matches clears the toggle flag and hides both panels.
            Case Else
                _dispatchActive = False
                SecondPanel2.Visible = False
                ThirdPanel2.Visible = False
        End Select
    End Sub

End Class
End Namespace
