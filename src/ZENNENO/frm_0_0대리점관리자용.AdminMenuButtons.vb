' Click handlers for the agency administrator menu open modal setting and report forms, and two of
' them also write settings to the database through Server01 and then refresh the screen.
' AppGlobals.GlobalState is the shared state: handlers read permission flags from it and write
' back the dispatch and distance values they save, so later screens see the new values without a
' reload. Both saving handlers follow one order: build SQL from StringTable pieces, execute it,
' stop on a -1 result, and only then log, notify and refresh. 통계설정_선택_20250404 copies the saved
' statistics flags onto the checkboxes and then either shows the statistics menu form or toggles
' the toolbar panel.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form


    ''' <summary>
    ''' The settings dialog opens only for a program administrator or when ReportBuilder.FailedCount
    ''' equals 1; in every other case the click does nothing.
    ''' </summary>
    Private Sub Btn_0_관리자설정_Click(sender As Object, e As EventArgs)
        If AppGlobals.GlobalState.IsProgramAdmin Or App.DataAccess.ReportBuilder.FailedCount = 1 Then
            My.Forms.AdminSettingsForm.ShowDialog()
        End If
    End Sub

    Private Sub Btn_0_기사배달시간일괄설정_Click(sender As Object, e As EventArgs)
        ' The flag is cleared before the dialog opens, so only a save made inside this dialog,
        ' which sets it back to True, leads to reloading driver data and the penalty push; closing
        ' without saving leaves it False and nothing is refreshed.
        AppGlobals.GlobalState.DeliveryTimeSaved = False
        My.Forms.Frm_0_설정_1_기사배달시간일괄설정.ShowDialog()
        If AppGlobals.GlobalState.DeliveryTimeSaved Then
            기사_기본자료읽기()
            기사_패널티PUSH_2023()
        End If
    End Sub


    Private Sub Btn_0_6_상점전화현황_Click(sender As Object, e As EventArgs)
        GetPanelThree.Visible = False

        ' My.Forms keeps the same form instance between openings, so its list panel, search text
        ' and detail panel are reset before each ShowDialog, and the dialog always starts on the
        ' list view with an empty search.
        My.Forms.StoreCallStatusForm.CallListPanel.Visible = True
        My.Forms.StoreCallStatusForm.SearchTextBox.Text = ""


        My.Forms.StoreCallStatusForm.DetailPanel.Visible = False

        My.Forms.StoreCallStatusForm.ShowDialog()
    End Sub


    Private Sub Btn_11_상점통계_상점순3_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub Btn_0_3_거래처계좌관리_Click(sender As Object, e As EventArgs)
        Call My.Forms.AccountManagementForm.ShowDialog()

    End Sub

    Private Sub Btn_0_C_기사preAssign_Click(sender As Object, e As EventArgs)
        대리점권한설정_사용자입력하기()
    End Sub


    Private Sub Btn_0_F_환경설정_Click(sender As Object, e As EventArgs)
        GetPanelThree.Visible = False
        My.Forms.frm_환경설정.ShowDialog()
    End Sub


    Private Sub Btn_0_C_지사통계업데이트_20160427_Click_1(sender As Object, e As EventArgs)
        GetPanelThree.Visible = False
        My.Forms.BranchStatisticsForm.ShowDialog()
        ' Settings are reloaded only after the branch statistics dialog closes, so the one-touch
        ' call and driver deduction displays that follow are redrawn from values the dialog may
        ' have changed.
        App.Configuration.RecordLoader.LoadAllSettings()

        원터치콜_표시하기_20240716()
        기사차감설정보기_20240807()

    End Sub


    ' 기사 시스템 자동
    Private Sub btn_0_C_기사시스템_자동_Click(sender As Object, e As EventArgs)
        ' 테스트 변수
        Dim bOK As Boolean = False
        Dim sInsertValue As String = ""
        Dim sNow As String
        Dim sMessage As String
        Dim sCommand_SQL As String
        Dim sTopic As String
        Dim sMember_No_대리점 As String = SelectionComboBox1.Text
        ' The combo box text is mapped to the value to store: empty text and the first resource
        ' string share one value, and two other texts each have their own; any other text leaves
        ' sInsertValue empty, and that empty value is written as is.
        If sMember_No_대리점 = "" Or sMember_No_대리점 = StringTable.StringTable.GetResourceString(799414) Then
            sInsertValue = StringTable.StringTable.GetResourceString(799424)
        ElseIf sMember_No_대리점 = StringTable.StringTable.GetResourceString(799474) Then
            sInsertValue = StringTable.StringTable.GetResourceString(799482)
        ElseIf sMember_No_대리점 = StringTable.StringTable.GetResourceString(799528) Then
            sInsertValue = StringTable.StringTable.GetResourceString(799550)
        End If


        sCommand_SQL = ""
        sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(799642)
        sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(799678)
        sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(799692) & sInsertValue & StringTable.StringTable.GetResourceString(799748)
        sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(799758)
        ' Single quotes in the database name are doubled before it goes inside a quoted SQL
        ' literal, so ab'c becomes ab''c.
        sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(799776) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(799798)

        ' A -1 result shows a message and leaves before the log, publish and state update below.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(sCommand_SQL) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(799808), MsgBoxStyle.Critical)
            Exit Sub
        End If

        App.Configuration.RecordLoader.WriteLogEntry(AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(799848) & sInsertValue, AppGlobals.GlobalState.MemberNo)

        ' Once the update has succeeded, a message with the member number and the current time is
        ' published on a topic built from the member number.
        sTopic = StringTable.StringTable.GetResourceString(799866) & AppGlobals.GlobalState.MemberNo
        sMessage = ""
        sNow = CStr(Now)
        sMessage = StringTable.StringTable.GetResourceString(799888) & AppGlobals.GlobalState.MemberNo & StringTable.StringTable.GetResourceString(799914) & sNow & StringTable.StringTable.GetResourceString(799948)
        Mqtt.Bridge.MqttService.Publish(sTopic, sMessage)

        DataAccess2.ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(799960))

        ' 내부 변수 업데이트
        AppGlobals.GlobalState.DriverDispatchMode = sInsertValue
        ' Global state is written first and the combo box is then refreshed from it, so the box
        ' shows exactly the stored value.
        SelectionComboBox1.Text = AppGlobals.GlobalState.DriverDispatchMode

        MsgBox(StringTable.StringTable.GetResourceString(800122), MsgBoxStyle.Critical)

    End Sub


    Private Sub Btn_0_기사거리설정저장_Click(sender As Object, e As EventArgs)
        Dim bOK As Boolean = False
        Dim sLog As String
        Dim sWhere As String
        Dim sCommand_SQL As String
        Dim sMode As String = DistanceModeComboBox.Text
        ' The mode text maps to DistanceMode 0, 1 or 3; a text that matches none of the cases
        ' leaves the previous DistanceMode in place.
        If sMode = "" Or sMode = StringTable.StringTable.GetResourceString(800146) Then
            AppGlobals.GlobalState.DistanceMode = 0
        ElseIf sMode = StringTable.StringTable.GetResourceString(800166) Then
            AppGlobals.GlobalState.DistanceMode = 1
        ElseIf sMode = StringTable.StringTable.GetResourceString(800182) Then
            AppGlobals.GlobalState.DistanceMode = 3
        End If

        ' A nonzero mode needs a nonzero distance. For mode 1 with empty text or 0, Val gives 0,
        ' so a message is shown, the box is reset and nothing is saved. Mode 0 accepts any
        ' distance, including 0.
        If AppGlobals.GlobalState.DistanceMode > 0 And Val(AmountInput4.TextNoComma) = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(800200), MsgBoxStyle.Critical)
            AmountInput4.Text = StringTable.StringTable.GetResourceString(800232)
        Else
            ' CInt rounds the Val result half to even, so an input of 2.5 is stored as 2 and 3.5
            ' as 4.
            AppGlobals.GlobalState.DistanceValue = CInt(Val(AmountInput4.TextNoComma))
            If OptionCheckBox1.Checked Then
                AppGlobals.GlobalState.DistanceOption = 1
            Else
                AppGlobals.GlobalState.DistanceOption = 0
            End If

            sCommand_SQL = ""
            sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(800238)
            sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(800274)
            sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(800288) & AppGlobals.GlobalState.DistanceMode & StringTable.StringTable.GetResourceString(800318)
            sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(800330) & AppGlobals.GlobalState.DistanceValue & StringTable.StringTable.GetResourceString(800354)
            sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(800366) & AppGlobals.GlobalState.DistanceOption & StringTable.StringTable.GetResourceString(800398)

            sWhere = ""
            ' The WHERE part has three cases. When GetActiveCheck is checked and FailedCount is 1,
            ' it filters on ReportBuilder.ItemName. When it is checked with any other count, one
            ' filter on the database name is used, and when it is unchecked, another one is. Every
            ' name is quote-escaped first.
            If GetActiveCheck.Checked Then
                If App.DataAccess.ReportBuilder.FailedCount = 1 Then
                    sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(800406) & Replace(App.DataAccess.ReportBuilder.ItemName, "'", "''") & StringTable.StringTable.GetResourceString(800566)
                Else
                    sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(800618) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(800654)
                End If
            Else
                sCommand_SQL = sCommand_SQL & StringTable.StringTable.GetResourceString(800664) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(800700)
            End If

            ' A -1 result exits here, after DistanceMode, DistanceValue and DistanceOption have
            ' already been changed in global state but before any log or push.
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(sCommand_SQL) = -1 Then
                MsgBox(StringTable.StringTable.GetResourceString(800710), MsgBoxStyle.Critical)
                Exit Sub
            End If

            sLog = DistanceModeComboBox.Text & StringTable.StringTable.GetResourceString(800750) & AppGlobals.GlobalState.DistanceMode & StringTable.StringTable.GetResourceString(800756) & AppGlobals.GlobalState.DistanceValue & StringTable.StringTable.GetResourceString(800764) & AppGlobals.GlobalState.DistanceOption & StringTable.StringTable.GetResourceString(800772)
            ' The log text records the combo box text together with the numeric mode, distance and
            ' option that were just saved.
            App.Configuration.RecordLoader.InsertLogEntryWithPrefix(StringTable.StringTable.GetResourceString(800778), StringTable.StringTable.GetResourceString(800796), sLog, StringTable.StringTable.GetResourceString(800808) & AppGlobals.GlobalState.LoginUserName, 0, StringTable.StringTable.GetResourceString(800826) & AppGlobals.GlobalState.DatabaseName, sLog)

            지사전체_기사_거리설정_PUSH()
            기사우선콜지정_표시하기_일괄()
        End If
    End Sub

    Private Sub Btn_0_지사정보_Click(sender As Object, e As EventArgs)
        ' Trim makes a login name that holds only spaces count as blank, and a blank name keeps
        ' the dialog closed.
        If AppGlobals.GlobalState.LoginUserName.Trim() <> "" Then
            My.Forms.BranchInfoForm.ShowDialog()
        End If
    End Sub

    Private Sub Btn_0_3_선결제입력_Click(sender As Object, e As EventArgs)
        My.Forms.PrepaymentForm.ShowDialog()
    End Sub


    Private Sub Btn_0_R_입출내역_Click(sender As Object, e As EventArgs)
        ' The dialog opens only when RetryCount is 1. On Error Resume Next lets Dispose run even
        ' if ShowDialog raises, and after Dispose My.Forms supplies a new instance on the next
        ' click.
        If AppSettings.Defaults.RetryCount = 1 Then
            On Error Resume Next
            My.Forms.frm_통합가상계좌_입출내역보기2018.ShowDialog()
            My.Forms.frm_통합가상계좌_입출내역보기2018.Dispose()
        End If
    End Sub

    Private Sub Btn_0_L_화면설정_Click(sender As Object, e As EventArgs)
        GetPanelThree.Visible = False
        My.Forms.ScreenSettingsForm.ShowDialog()
    End Sub

    Private Sub Btn_0_5_대리점지사매출_Click(sender As Object, e As EventArgs)
        ' Any error raised while the statistics view loads is ignored because of On Error Resume
        ' Next.
        On Error Resume Next
        기사상점통계내역보기_20160426(StringTable.StringTable.GetResourceString(800856), StringTable.StringTable.GetResourceString(800864))

    End Sub

    Private Sub Btn_0_5_매출마감통계_Click(sender As Object, e As EventArgs)
        My.Forms.SalesClosingStatsForm.ShowDialog()
    End Sub

    Private Sub Btn_0_3_선결제입력보기_20170414_Click(sender As Object, e As EventArgs)
        My.Forms.PrepaymentForm.ShowDialog()
    End Sub


#Region "통계 기능 설정에 따른 화면 변경"

    ''' <summary>
    ''' Brings the administrator screen in line with the saved settings. Admin-only controls are
    ''' shown only for a program administrator. A value of 0 for i_설정 brings up the statistics menu
    ''' form, and any other value toggles the toolbar panel.
    ''' </summary>
    Public Sub 통계설정_선택_20250404(i_설정 As Integer)
        SelectionComboBox1.Text = AppGlobals.GlobalState.DriverDispatchMode
        Dim iIndex As Integer

        If AppGlobals.GlobalState.IsProgramAdmin = True Then
            GetSidePanel3.Visible = True
            ' Permission level 0 and 1 each select their own region text, and any other level,
            ' negative ones included, selects the third.
            Select Case AppGlobals.GlobalState.EditPermissionLevel
                Case 0
                    GetRegionComboBox.Text = StringTable.StringTable.GetResourceString(800872)
                Case 1
                    GetRegionComboBox.Text = StringTable.StringTable.GetResourceString(800884)
                Case Else
                    GetRegionComboBox.Text = StringTable.StringTable.GetResourceString(800894)
            End Select
        End If

        ' Each statistics flag checks its box only when it equals exactly 1; 0, 2 or any other
        ' value leaves the box unchecked.
        If AppGlobals.GlobalState.StatsCumulativePostpaid = 1 Then
            GetPrintCheckBox.Checked = True
        Else
            GetPrintCheckBox.Checked = False
        End If

        If AppGlobals.GlobalState.StatsSharedCard = 1 Then
            GetExportCheckBox4.Checked = True
        Else
            GetExportCheckBox4.Checked = False
        End If

        If AppGlobals.GlobalState.StatsVan = 1 Then
            GetShowAllCheckBox.Checked = True
        Else
            GetShowAllCheckBox.Checked = False
        End If

        If AppGlobals.GlobalState.StatsAgency = 1 Then
            GetRefreshCheckBox.Checked = True
        Else
            GetRefreshCheckBox.Checked = False
        End If

        If AppGlobals.GlobalState.StatsHometax = 1 Then
            GetActiveCheckBox7.Checked = True
        Else
            GetActiveCheckBox7.Checked = False
        End If

        If AppGlobals.GlobalState.IsProgramAdmin = True Then
            GetFourthCheckBox.Visible = True
        Else
            GetFourthCheckBox.Visible = False
        End If

        If AppGlobals.GlobalState.StatsConsignment = 1 Then
            GetCheckBox32.Checked = True
        Else
            GetCheckBox32.Checked = False
        End If

        If AppGlobals.GlobalState.IsProgramAdmin = True Then
            GetActionButton4.Visible = True
        Else
            GetActionButton4.Visible = False
        End If

        ' 가배정 표시라인 처리 2024.07.16
        가배정표시_20240716()

        기사우선콜지정_표시하기_일괄()

        ' GetActiveCheck is always reset to unchecked and is enabled only when FailedCount is 1,
        ' the same condition the distance save uses to choose the ItemName filter.
        GetActiveCheck.Checked = False
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then
            GetActiveCheck.Enabled = True
        Else
            GetActiveCheck.Enabled = False
        End If

        If i_설정 = 0 Then ' 통계 메인 화면으로 교체
            Call My.Forms.Frm_0_0통계_Menu.Show()
            Call My.Forms.Frm_0_0통계_Menu.BringToFront()
        Else
            ' A nonzero i_설정 makes each call flip the toolbar panel: a visible panel is hidden,
            ' and a hidden one is brought to the front and shown.
            If GetToolbarPanel.Visible = True Then
                GetToolbarPanel.Visible = False
            Else
                GetToolbarPanel.BringToFront()
                GetToolbarPanel.Visible = True
            End If
        End If
    End Sub


#End Region

End Class
End Namespace
