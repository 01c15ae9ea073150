' Prepares the dealer-admin form on load and then drives its remaining-call, notice and
' statistics-panel behaviour. OnFormLoad8 reads the member, role and database name from
' AppGlobals.GlobalState, decides which controls are visible, and writes filter strings back into
' that shared state. It then reparents overlay panels onto the form and positions them against a
' row of picture boxes and the form width, and runs a fixed sequence of loaders before marking the
' form loaded. Timer ticks feed the remaining-call check, and notice acknowledgement runs a SQL
' statement built from the server time and _noticeId. Click handlers switch the footer statistics
' panel and the tab control.
Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled near the end of OnFormLoad8 with nine labels, so it is Nothing until the load reaches
    ''' that point.
    ''' </summary>
    Private _labelItems() As Label

    Private Sub OnFormLoad8(sender As Object, e As EventArgs)
        GetMainPanel3().Visible = False

        ' A member id that is blank after trimming hides the exit button and logo with no role or
        ' database checks.
        If AppGlobals.GlobalState.MemberId.Trim = "" Then
            ExitButton().Visible = False
            LogoPictureBox().Visible = False
        Else
            ' The controls stay visible only when the level is 1, the role matches one of three
            ' resource strings and the database name matches a fourth; every other path in this
            ' block hides them.
            If AppGlobals.GlobalState.UserLevel = 1 Then
                If AppGlobals.GlobalState.UserRole = StringTable.StringTable.GetResourceString(800904) Or AppGlobals.GlobalState.UserRole = StringTable.StringTable.GetResourceString(800916) Or AppGlobals.GlobalState.UserRole = StringTable.StringTable.GetResourceString(800936) Then
                    If AppGlobals.GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(800948) Then
                        ExitButton().Visible = True
                        LogoPictureBox().Visible = True
                    Else
                        ExitButton().Visible = False
                        LogoPictureBox().Visible = False
                    End If
                Else
                    ExitButton().Visible = False
                    LogoPictureBox().Visible = False
                End If
            Else
                ExitButton().Visible = False
                LogoPictureBox().Visible = False
            End If

            ' Runs after the role block and can only turn the controls on, so a matching database
            ' name shows them whatever the level or role.
            If AppGlobals.GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(800972) Then
                ExitButton().Visible = True
                LogoPictureBox().Visible = True
            End If

        End If

        GetSaveButton7().Text = StringTable.StringTable.GetResourceString(800996)

        GetNameLabel7().Text = _displayText
        GetDetailLabel2().Text = _displayText
        ' The clock starts before the load finishes, so its ticks can run during the later
        ' DoEvents calls.
        ClockTimer.Start()
        GetSearchPictureBox2().BringToFront()

        ' Stays True for the rest of the load and is cleared only after the driver-name column
        ' sizes have been read and applied.
        SkipColumnResize = True


        ' The database name appears twice, placed between resource fragments.
        _extraCondition = StringTable.StringTable.GetResourceString(801028) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(801060) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(801098)

        AppGlobals.GlobalState.DealerFilter = StringTable.StringTable.GetResourceString(801110) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(801142)

        ' The Then branch is empty, so Panel01 is disabled only when the database name differs.
        If AppGlobals.GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(801158) Then
        Else
            GetPanel01().Enabled = False
        End If


        ' Clears indices 0 through 100, which is 101 entries, so both arrays need at least 101
        ' elements.
        For i As Integer = 0 To 100
            AppGlobals.GlobalState.StoreNames(i) = ""
            AppGlobals.GlobalState.StoreCounts(i) = 0
        Next

        ' A value of 1 sets the promotion flag and a sort column. Any other value clears both.
        If AppGlobals.GlobalState.remainingTimeSort = 1 Then
            _hasPromotion = True
            _sortColumnName = StringTable.StringTable.GetResourceString(801180)
        Else
            _hasPromotion = False
            _sortColumnName = ""
        End If

        ' Resetting these before LoadReport means that, unless the call sets them, they still read
        ' 0 and an empty name afterwards.
        App.DataAccess.ReportBuilder.FailedCount = 0
        App.DataAccess.ReportBuilder.ItemName = ""
        App.DataAccess.ReportBuilder.LoadReport(AppGlobals.GlobalState.DatabaseName)
        ' Holds the raw FailedCount. A value of 1 selects the branch below, which loads the dealer
        ' grid, shows the balance controls and reads a long keyed by ItemName into
        ' _balanceAmount2.
        _isManagerMode = App.DataAccess.ReportBuilder.FailedCount

        If App.DataAccess.ReportBuilder.FailedCount = 1 Then
            대리점읽어_그리드에_저장하기_2025()
            GetValueLabel2().Visible = True
            GetDetailLabel2().Visible = True
            GetDeleteButton2().Visible = True

            App.DataAccess.ReportBuilder.ReadLongValue(_balanceAmount2, App.DataAccess.ReportBuilder.ItemName)
            대리점_잔액표시_20240923(5)

        Else
            GetValueLabel2().Visible = False
            GetDetailLabel2().Visible = False
            GetDeleteButton2().Visible = False
        End If

        ' Hidden while panels are moved and loaders run, then shown again after active호출.
        MainTabControl().Visible = False

        ContentPanel4().Parent = Me
        ContentPanel4().Top = 65

        ContentPanel4().BringToFront()
        NoteLabel3().ForeColor = Color.White

        ' Lays the boxes out in a row 130 px apart: Icon at 0, LogoPictureBox2 at 130, Photo at
        ' 260, Banner at 390, GetLogoPictureBox at 520, GetLogoPictureBox2 at 650 and
        ' LogoPictureBox at 780.
        GetThumbPictureBox().Left = 0
        GetIconPictureBox().Left = 0
        LogoPictureBox2().Left = GetIconPictureBox().Left + 130
        GetPhotoPictureBox().Left = LogoPictureBox2().Left + 130
        GetBannerPictureBox().Left = GetPhotoPictureBox().Left + 130
        GetLogoPictureBox().Left = GetBannerPictureBox().Left + 130
        GetLogoPictureBox2().Left = GetLogoPictureBox().Left + 130
        LogoPictureBox().Left = GetLogoPictureBox2().Left + 130

        ' Reparenting to the form lets these panels overlay other containers. Of each pair, the
        ' one brought to front last ends on top.
        ThirdPanel2().Parent = Me
        SecondPanel2().Parent = Me

        ThirdPanel2().BringToFront()
        SecondPanel2().BringToFront()

        FooterPanel3().Parent = Me
        ContentPanel5().Parent = Me

        FooterPanel3().BringToFront()
        ContentPanel5().BringToFront()

        ThirdPanel2().Top = 52
        SecondPanel2().Top = 52
        FooterPanel3().Top = 52
        ContentPanel5().Top = 52

        ' Each panel is aligned under one picture box. For example, ThirdPanel2 sits at x 390 and
        ' FooterPanel3 at x 650.
        ThirdPanel2().Left = GetBannerPictureBox().Left
        SecondPanel2().Left = GetLogoPictureBox().Left
        ContentPanel5().Left = GetPhotoPictureBox().Left
        FooterPanel3().Left = GetLogoPictureBox2().Left

        DealerPanelImages.ImageSwitcher.RefreshPanelImages()

        지연시간_상점개별갯수_읽어오기()

        GetPanelThree().Parent = Me
        GetPanelThree().BringToFront()
        GetPanelThree().Top = 53

        _chatWidth = GetPanelThree().Width

        ' Right-aligns the panel. For example, a 1280 px form with a 300 px panel gives a Left of
        ' 980.
        GetPanelThree().Left = Me.Width - _chatWidth

        GetDetailPanel7().Parent = Me
        GetDetailPanel7().Top = 53

        ' With a 1280 px form, the detail panel sits at 875, and ContentPanel2 and ToolbarPanel
        ' sit 18 px inside it at 893.
        GetDetailPanel7().Left = Me.Width - 405

        ContentPanel2().Parent = Me
        ContentPanel2().Left = Me.Width - 405 + 18
        ContentPanel2().Top = 206
        ContentPanel2().BringToFront()

        ToolbarPanel().Parent = Me
        ToolbarPanel().Left = Me.Width - 405 + 18
        ToolbarPanel().Top = 239
        ToolbarPanel().BringToFront()


        ' Processes pending messages mid-load, so timer and paint handlers can run before the
        ' remaining setup is done.
        Application.DoEvents()
        ' Both branches build the title from version, settings revision and database name, using
        ' different resource fragments.
        If AppGlobals.GlobalState.OptionsHidden = True Then
            Me.Text = StringTable.StringTable.GetResourceString(801190) & AppGlobals.GlobalState.AppVersion & StringTable.StringTable.GetResourceString(801236) & CStr(AppGlobals.GlobalState.SettingsRevision) & StringTable.StringTable.GetResourceString(801242) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(801250)

        Else

            Me.Text = StringTable.StringTable.GetResourceString(801280) & AppGlobals.GlobalState.AppVersion & StringTable.StringTable.GetResourceString(801326) & CStr(AppGlobals.GlobalState.SettingsRevision) & StringTable.StringTable.GetResourceString(801332) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(801340)

            If AppGlobals.GlobalState.IsHeadOffice = True Or AppGlobals.GlobalState.IsCenterMode = True Then
            Else

            End If
        End If

        Application.DoEvents()

        ' Registers this form in shared state and resets the day and closing flags before the
        ' notifier refresh.
        AppGlobals.GlobalState.DealerAdminFormSecondary = Me
        AppGlobals.GlobalState.SkipForDay = False
        AppGlobals.GlobalState.IsClosing = False


        ItemNotification.ItemNotifier.RefreshItems()


        ' Priority and ItemTotal come from ReportBuilder after LoadReport. Any of these three
        ' conditions loads the center dealers; otherwise a single record is loaded by database and
        ' dealer name.
        If AppGlobals.GlobalState.IsCenterMode = True Or App.DataAccess.ReportBuilder.Priority = 1 Or App.DataAccess.ReportBuilder.ItemTotal = 1 Then
            _centerLoaded = True
            센터대리점읽기_20181128_1()

            GetFilterCombo().Text = AppGlobals.GlobalState.DatabaseName
            GetMainPanel2().Visible = True

        Else
            App.Configuration.RecordLoader.LoadRecord(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.DealerName)
            GetMainPanel2().Visible = False
        End If

        _blinkPhase = 1

        AppGlobals.GlobalState.DealerAdminForm = Me

        DealerPanelImages.ImageSwitcher.DoNothing()


        대리점_버턴잠금모드_세팅확인하기2017()

        DealerPanelImages.ImageSwitcher.UpdateLoginImage()


        상점_대리점설정_배달시간_읽어오기_2017()


        채팅_메세지_설정하기()

        ' Cleared before the send timer on the message form's default instance starts.
        AppGlobals.GlobalState.MessageSending = False

        My.Forms.frm_1_메세지전송_240924.GetSendTimer().Start()

        ' Set before active호출 and before the tab control becomes visible again.
        _isLoaded = True

        active호출()


        MainTabControl().Visible = True
        ContentPanel4().Visible = True

        GetSidePanel4().Parent = Me
        GetSidePanel4().BringToFront()
        GetSidePanel4().Top = 130
        ' Right-aligns the side panel 50 px in from the form's edge.
        GetSidePanel4().Left = Me.Width - GetSidePanel4().Width - 50

        상점읽어두기_20200409()
        If AppGlobals.GlobalState.StoreCount > 0 Then

        End If

        GetUserLabel().Text = StringTable.StringTable.GetResourceString(801370)
        GetToolbarPanel2().Top = 150
        GetToolbarPanel2().Left = 200

        센터장_설정여부_표시하기()

        기사_콜_지연표시_구분하기()

        ' Only ever shows the center panel here; nothing in this method hides it.
        If App.DataAccess.ReportBuilder.ItemTotal = 1 Then
            GetCenterPanel().Visible = True
        End If

        DealerPanelImages.ImageSwitcher.UpdateOrderTypeImage()

        ' Permission level 2 disables Panel6. Other levels leave it unchanged.
        If AppGlobals.GlobalState.PermissionLevel = 2 Then
            Panel6.Enabled = False
        Else

        End If

        dbg기사명_colums크기_읽어오기_20240607()
        기사명_SIZE_조절하기_20240607()


        SkipColumnResize = False

        _labelItems = {GetErrorLabel2(), GetDealerCodeLabel(), GetDealerNameLabel(), GetFooterLabel3(), GetHeaderLabel5(), GetSubtitleLabel3(), FooterLabel, GetNoticeLabel2(), GetViewLabel()}

        ' Stops binding from adding columns beyond those defined on each grid, and double
        ' buffering is enabled on the same three grids.
        GetColumnGrid().AutoGenerateColumns = False
        EnableDoubleBuffering(GetColumnGrid())

        GetContentGrid().AutoGenerateColumns = False
        EnableDoubleBuffering(GetContentGrid())

        GetDealerGrid2().AutoGenerateColumns = False
        EnableDoubleBuffering(GetDealerGrid2())

        ' Repeating the reparent and BringToFront puts these two panels back above panels brought
        ' forward after the earlier call.
        FooterPanel3().Parent = Me
        ContentPanel5().Parent = Me

        FooterPanel3().BringToFront()
        ContentPanel5().BringToFront()

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub OnBlankEventOne(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnBlankEventTwo(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnBlankEventThree(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnBlankEventFour2(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnBlankEventFive(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' When logQueries is True the message-send check is skipped, but the remaining-call check
    ''' always runs.
    ''' </summary>
    Private Sub OnCallCheckTimerTick(sender As Object, e As EventArgs)
        If AppGlobals.GlobalState.logQueries = True Then
        Else
            메세지전송확인()
        End If

        상점_배달원_잔여콜확인하기(StringTable.StringTable.GetResourceString(801494))

    End Sub

    ''' <summary>
    ''' Acts only when the kind equals one resource string; any other kind does nothing.
    ''' </summary>
    Public Sub 상점잔여콜확인표시하기2017(s잔여콜종류 As String)
        Dim strRe As String = ""

        Dim rDRe As SqlClient.SqlDataReader = Nothing
        Dim ads As New SqlClient.SqlConnection()

        strRe = ""
        If s잔여콜종류 = StringTable.StringTable.GetResourceString(801502) Then

            AppGlobals.GlobalState.RemainingCalls = 0

            strRe = StringTable.StringTable.GetResourceString(801510)
            strRe = strRe & StringTable.StringTable.GetResourceString(801568)
            strRe = strRe & StringTable.StringTable.GetResourceString(801604) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(801638)
            strRe = strRe & StringTable.StringTable.GetResourceString(801646)
            strRe = strRe & StringTable.StringTable.GetResourceString(801792)

            ' RemainingCalls was zeroed first, so if Long.Parse throws on a non-numeric result the
            ' value stays 0.
            AppGlobals.GlobalState.RemainingCalls = Long.Parse(StringTable.StringTable.GetResourceString(801830) & DataAccess2.ServerRegistry.Database.GetOneValue(strRe))
        Else

        End If
    End Sub

    ''' <summary>
    ''' Notice loading reuses the remaining-call check, passing a different kind string.
    ''' </summary>
    Public Sub 공지읽어오기()
        상점_배달원_잔여콜확인하기(StringTable.StringTable.GetResourceString(801836))

    End Sub

    Private Sub OnNoticeTimerTick(sender As Object, e As EventArgs)
        ' Stops RefreshTimer before loading notices. Nothing in this handler restarts it.
        RefreshTimer.Stop()

        공지읽어오기()

    End Sub

    Private Sub OnNoticeAlertClick(sender As Object, e As EventArgs)
        ' Hides the alert panel, acknowledges the current notice, then re-checks message sending.
        ThirdPanel().Visible = False

        공지확인하기()
        메세지전송확인()

    End Sub

    Public Sub 공지확인하기()
        ' Exceptions are skipped over, so the message box below reports only a -1 return from
        ' ExecuteSQL, not thrown errors.
        On Error Resume Next

        ' Uses the database server's time rather than the local clock; it is embedded in the
        ' statement together with _noticeId.
        Dim a As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime2(), str잔여콜건수 As String

        str잔여콜건수 = ""
        str잔여콜건수 = str잔여콜건수 & StringTable.StringTable.GetResourceString(801844)
        str잔여콜건수 = str잔여콜건수 & StringTable.StringTable.GetResourceString(801882)
        str잔여콜건수 = str잔여콜건수 & StringTable.StringTable.GetResourceString(801896) & a & StringTable.StringTable.GetResourceString(801938)
        str잔여콜건수 = str잔여콜건수 & StringTable.StringTable.GetResourceString(801946)
        str잔여콜건수 = str잔여콜건수 & StringTable.StringTable.GetResourceString(801964) & _noticeId & StringTable.StringTable.GetResourceString(801982)


        If DataAccess2.ServerRegistry.Database.ExecuteSQL(str잔여콜건수) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(801988), MsgBoxStyle.Critical)
        Else

        End If

    End Sub


    Private Sub OnBlankEventSix(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnAccountHistoryClick(sender As Object, e As EventArgs)
        GetFooterPanel6().Visible = False

        ' The dialog opens only when RetryCount is 1. Disposing the default instance after
        ' ShowDialog makes the next open create a fresh form.
        If AppSettings.Defaults.RetryCount = 1 Then
            On Error Resume Next

            My.Forms.frm_통합가상계좌_입출내역보기2018.ShowDialog()
            My.Forms.frm_통합가상계좌_입출내역보기2018.Dispose()

        End If

    End Sub

    Private Sub OnBlankEventSeven(sender As Object, e As EventArgs)

    End Sub


    Private Sub OnPermissionCheckClick(sender As Object, e As EventArgs)
        ' Mapping runs only when permissions are enabled and no user id is set yet. If the id is
        ' still 0 after input, the handler exits, leaving the panel visible and the tab unchanged.
        If AppGlobals.GlobalState.PermissionEnabled = 1 Then

            If AppGlobals.GlobalState.PermissionUserId = 0 Then
                대리점권한설정_사용자입력하기()

                If AppGlobals.GlobalState.PermissionUserId = 0 Then '새로추가되었는데 매핑못함
                    MsgBox(StringTable.StringTable.GetResourceString(802028), MsgBoxStyle.Critical, StringTable.StringTable.GetResourceString(802064))
                    Exit Sub
                End If
            End If

        End If

        GetFooterPanel6().Visible = False

        ' Switches to the third tab and clears the dispatch flag.
        MainTabControl().SelectedIndex = 2
        _dispatchActive = False


    End Sub


    Public Sub 통계설정_선택_20250606()
        ' Toggles the statistics panel, bringing it to front each time it is shown.
        If GetFooterPanel6().Visible Then
            GetFooterPanel6().Visible = False
        Else
            GetFooterPanel6().BringToFront()
            GetFooterPanel6().Visible = True
        End If

    End Sub


    ''' <summary>
    ''' Hides the statistics panel and returns to the first tab.
    ''' </summary>
    Private Sub OnStatsPanelReset(sender As Object, e As EventArgs)
        GetFooterPanel6().Visible = False

        MainTabControl().SelectedIndex = 0
    End Sub

End Class
End Namespace
