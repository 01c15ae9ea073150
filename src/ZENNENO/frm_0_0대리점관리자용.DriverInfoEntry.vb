' Drives a dealer-manager form's driver info screen. Clicking a grid row sets context menu
' visibility and cell tooltips from that row's values. Buttons open other dialogs or reload
' settings first. Saving needs a selected driver id, detects changes and writes only when
' ChangeLog has text. The clear routines reset the inputs, zero that id and finish by resetting
' the authentication fields, while a timer asks for confirmation on every sixth tick.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inclusive upper bound for clearing CurrentFields, so entries 0 through 23 (24 slots) are
    ''' emptied.
    ''' </summary>
    Private Const LastLabelIndex As Integer = 23

    Private Sub OnFormLoad(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Only every sixth tick goes on: ticks 1 to 5 exit early, tick 6 passes the check and the
    ''' counter resets to 0.
    ''' </summary>
    Private Sub OnTimerTick(sender As Object, e As EventArgs)
        _tickCount += 1
        If _tickCount > 5 Then
        Else
            Exit Sub
        End If
        _tickCount = 0
        ' MsgBox runs a modal message loop, so the timer is paused while the prompt is open so
        ' further ticks cannot reach this handler and stack prompts; it restarts whatever the
        ' answer.
        Dim tickTimer As System.Windows.Forms.Timer = TryCast(sender, System.Windows.Forms.Timer)
        If tickTimer IsNot Nothing Then tickTimer.Stop()
        Dim answer As MsgBoxResult = MsgBox("이 버튼 함부로 누르면 안됩니다", MsgBoxStyle.YesNo)
        If tickTimer IsNot Nothing Then tickTimer.Start()
        If answer = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If
        ' The secondary server is configured before Server11 is queried with the initial dealer
        ' code.
        App.DataAccess.ReportBuilder.ConfigureSecondaryServer()
        Dim is_aaa As String = DataAccess2.ServerRegistry.Server11.GetOneValue(AppGlobals.GlobalState.InitialDealerCode)


        If is_aaa <> "" Then

        Else

        End If

    End Sub

    Private Sub OnPanelPaint3(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub OnHeaderClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnFooterClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnRefreshRequested(sender As Object, e As EventArgs)
        ' Delegates entirely to RunCleanup.
        SystemMaintenance.SystemCleaner.RunCleanup()
    End Sub

    Private Sub OnRenameDealerClick(sender As Object, e As EventArgs)
        ' Opens the default form instance modally, so this handler waits until the dialog closes.
        My.Forms.frm_1_상점_기사_대리점명변경.ShowDialog()
    End Sub

    Private Sub OnManageDealersClick(sender As Object, e As EventArgs)
        My.Forms.Frm_0_0_2_대리점관리_2025_07.ShowDialog()
    End Sub

    Private Sub OnGridCellClick9(sender As Object, e As DataGridViewCellEventArgs)
        ' Any failing statement below, such as a missing column or a Nothing cell value, is
        ' skipped and execution continues with the next line.
        On Error Resume Next

        ' RowIndex is -1 for the column header, which has no row data.
        If e.RowIndex < 0 Then
            Exit Sub

        End If
        Dim jj As Integer
        Dim aa As String = ""


        If e.ColumnIndex = 5 Then


            GetAccountGrid().Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText() = GetAccountGrid().Rows(e.RowIndex).Cells("기사명").Value
        End If


        If e.ColumnIndex = 2 Then
            GetAccountGrid().Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText() = AppGlobals.GlobalState.DealerName & GetAccountGrid().Rows(e.RowIndex).Cells("대리점명").Value
        End If

        ' Picks the menu pair to show by 회원구분: 기사/긴급기사 show help and exit, 상점/대리점 show search and
        ' export, any other value shows refresh and print; each branch hides the other four.
        If GetAccountGrid().Rows(e.RowIndex).Cells("회원구분").Value.ToString() = "기사" Or
            GetAccountGrid().Rows(e.RowIndex).Cells("회원구분").Value.ToString() = "긴급기사" Then
            GetHelpMenuItem2().Visible = True
            GetExitMenuItem().Visible = True

            RefreshMenuItem().Visible = False
            GetPrintMenuItem2().Visible = False

            SearchMenuItem().Visible = False
            GetExportMenuItem().Visible = False


        ElseIf GetAccountGrid().Rows(e.RowIndex).Cells("회원구분").Value.ToString() = "상점" Or
       GetAccountGrid().Rows(e.RowIndex).Cells("회원구분").Value.ToString() = "대리점" Then

            SearchMenuItem().Visible = True
            GetExportMenuItem().Visible = True

            RefreshMenuItem().Visible = False
            GetPrintMenuItem2().Visible = False

            GetHelpMenuItem2().Visible = False
            GetExitMenuItem().Visible = False
        Else

            SearchMenuItem().Visible = False
            GetExportMenuItem().Visible = False

            RefreshMenuItem().Visible = True
            GetPrintMenuItem2().Visible = True


            GetHelpMenuItem2().Visible = False
            GetExitMenuItem().Visible = False

        End If


        ' Overrides the choice above: when 차량번호 equals 1 and 직책 sorts before "간부" in a string
        ' comparison, only FileMenuItem among these is shown.
        If GetAccountGrid().Rows(e.RowIndex).Cells("차량번호").Value = 1 And
       GetAccountGrid().Rows(e.RowIndex).Cells("직책").Value.ToString() < "간부" Then
            FileMenuItem.Visible = True
            SearchMenuItem().Visible = False
            GetExportMenuItem().Visible = False

            RefreshMenuItem().Visible = False
            GetPrintMenuItem2().Visible = False
            GetHelpMenuItem2().Visible = False
            GetExitMenuItem().Visible = False
        Else
            FileMenuItem.Visible = False
        End If

        ' These two are set the same way for every row, after the branches above.
        GetMenuItem1().Visible = True
        GetReportMenuItem().Visible = False

        If e.ColumnIndex = 7 Then
            GetAccountGrid().Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText() = "받은 FCM 갯수" & GetAccountGrid().Rows(e.RowIndex).Cells("FCM").Value & "개"
        End If


        jj = e.ColumnIndex
        ' For rows other than 상점/대리점, ExportMenuItem4 is shown only when the date in 회원가입날자
        ' matches the current business day.
        If GetAccountGrid().Rows(e.RowIndex).Cells("회원구분").Value.ToString() = "상점" Or
       GetAccountGrid().Rows(e.RowIndex).Cells("회원구분").Value.ToString() = "대리점" Then

        Else

            Dim 전달시간_현재시간_비교 As Date = CDate(회원가입날자().Text)

            Dim 전달시간_기준일 As Date = CDate(Format(Now, "yyyy-MM-dd"))

            ' Hours 0 to 6 count as the previous day. At 03:00 on the 10th, the base date becomes
            ' the 9th and the text date is also moved back one day, so a text date of the 10th
            ' compares equal. At 08:00 neither date is shifted.
            If Hour(Now) >= 0 And Hour(Now) <= 6 Then
                전달시간_기준일 = Format(DateAdd("D", -1, Now), "yyyy-MM-dd")

                전달시간_현재시간_비교 = CDate(Format(DateAdd("D", -1, 전달시간_현재시간_비교), StringTable.StringTable.GetResourceString(767188)))
            End If


            If 전달시간_기준일 = 전달시간_현재시간_비교 Then
                GetExportMenuItem4().Visible = True
            Else
                GetExportMenuItem4().Visible = False
            End If

        End If


        ' Column 1 tooltip, only for rows marked 가입 or 대기콜차단; the wording depends on 허가 and on
        ' whether 로그인_금지_반경_확인 is "3".
        If e.ColumnIndex = 1 And
                (GetAccountGrid().Rows(e.RowIndex).Cells("가입").Value.ToString() = "가입" Or
                GetAccountGrid().Rows(e.RowIndex).Cells("대기콜차단").Value.ToString() = "대기콜차단") Then

            If GetAccountGrid().Rows(e.RowIndex).Cells("허가").Value.ToString() = "허가" Then
                If GetAccountGrid().Rows(e.RowIndex).Cells("로그인_금지_반경_확인").Value.ToString() = "3" Then

                    ' Val reads the leading number of 전달거리, so "1.5" becomes "1.50km" and
                    ' non-numeric text becomes "0.00km".
                    aa = "비상기사!전달거리3km이내" &
                    Format(Val(GetAccountGrid().Rows(e.RowIndex).Cells("전달거리").Value.ToString()), "0.00km") & StringTable.StringTable.GetResourceString(767398)

                Else
                    aa = "비상기사!전달거리많음" & Format(Val(GetAccountGrid().Rows(e.RowIndex).Cells("전달거리").Value.ToString()), "0.00km") & StringTable.StringTable.GetResourceString(767488)
                End If
            Else
                aa = "가입미승인전달거리?" & Format(Val(GetAccountGrid().Rows(e.RowIndex).Cells("전달거리").Value.ToString()), "0.00km") & StringTable.StringTable.GetResourceString(767578)
            End If

            GetAccountGrid().Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText() = aa
        End If


    End Sub

    Private Sub OnOpenFolderClick(sender As Object, e As EventArgs)
        ' The target path is the application directory with a resource-table suffix appended.
        App.Configuration.RecordLoader.SaveGridToFile(GetDetailGrid(), My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(767590), True)
    End Sub

    Private Sub OnSettingsClick(sender As Object, e As EventArgs)
        ' Reloads settings, hides panel three and sets ProgramOption to the database name before
        ' the modal dialog opens; OnDeliveryAreaClick uses the same sequence and OnCancelClick
        ' stops after hiding the panel.
        App.Configuration.RecordLoader.LoadAllSettings()
        GetPanelThree().Visible = False
        AppGlobals.GlobalState.ProgramOption = AppGlobals.GlobalState.DatabaseName
        My.Forms.SettingsForm.ShowDialog()
    End Sub

    Private Sub OnCancelClick(sender As Object, e As EventArgs)
        App.Configuration.RecordLoader.LoadAllSettings()
        GetPanelThree().Visible = False
    End Sub

    Private Sub OnShown(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnDeliveryAreaClick(sender As Object, e As EventArgs)

        App.Configuration.RecordLoader.LoadAllSettings()


        GetPanelThree().Visible = False

        AppGlobals.GlobalState.ProgramOption = AppGlobals.GlobalState.DatabaseName
        My.Forms.frm_A_배달지역_설정_2025.ShowDialog()
    End Sub

    Private Sub OnSaveClick(sender As Object, e As EventArgs)
        Dim In_항목_변경내역이있는가 As Boolean
        ' The id is zeroed by 기사_입력항목을clear하기, so after a clear the save is refused until a driver
        ' is selected again.
        If _selectedDriverId2 = 0 Then
            MsgBox("업무시작 기사 전화정보를 선택하세요", MsgBoxStyle.Critical)
            Exit Sub

        End If

        기사_text자료를변수로옮기기()

        In_항목_변경내역이있는가 = False
        기사인증_내용변경_여부파악()


        ' ChangeLog is filled by the change check just above; when it is blank or whitespace,
        ' nothing is written.
        If ChangeLog.Trim() <> "" Then
            기사인증정보_수정하기_입력하기()
        End If


    End Sub


    ''' <summary>
    ''' Resets every driver input to its default, clears the selection and the tracked field values,
    ''' then resets the authentication section.
    ''' </summary>
    Public Sub 기사_입력항목을clear하기()

        GetTextBoxCode().Text = ""
        GetTextBoxName().Text = ""
        GetTextBoxName().Enabled = True
        GetTextBoxName().BackColor = Color.FromArgb(230, 255, 230)


        ' Date fields default to today in yyyy-MM-dd form.
        GetMaskedTextBoxDate().Text = Format(Now, "yyyy-MM-dd")

        GetTextBoxSearch().Text = ""
        GetTextBoxRemark().Text = ""


        GetMaskedTextBoxAccount().Text = Format(Now, "yyyy-MM-dd")
        CodeMaskBox().Text = Format(Now, "yyyy-MM-dd")
        TypeComboBox3().Text = AppGlobals.GlobalState.DatabaseName

        GetTextBoxEmail().Text = AppGlobals.GlobalState.UCarSqlName

        GetTextBoxPhone().Text = ""
        GetTextBoxAddress().Text = ""
        TextBox1.Text = ""
        GetTextBoxOwner().Text = ""
        Label52.Text = ""
        GetNoteTextBox().Text = ""

        YearComboBox().Text = StringTable.StringTable.GetResourceString(767730)
        ComboBox1.Text = StringTable.StringTable.GetResourceString(767740)

        ComboBox22.Text = StringTable.StringTable.GetResourceString(767750)
        ComboBox32.Text = StringTable.StringTable.GetResourceString(767762)

        GetAutoCheckBox().Checked = False

        ComboBox4.Text = StringTable.StringTable.GetResourceString(767776)

        ComboBox5.Text = StringTable.StringTable.GetResourceString(767808)
        TextBox1.Text = ""

        ComboBox7.Text = StringTable.StringTable.GetResourceString(767836)
        TextBox3.Text = ""


        ComboBox6.Text = StringTable.StringTable.GetResourceString(767864)
        TextBox2.Text = ""

        ' A locked store pins the store combo to the locked name and disables it; otherwise it
        ' gets the resource default and its Enabled state is left as it was.
        If AppGlobals.GlobalState.IsStoreLocked Then
            StoreComboBox().Text = AppGlobals.GlobalState.LockedStoreName
            StoreComboBox().Enabled = False
        Else
            StoreComboBox().Text = StringTable.StringTable.GetResourceString(767898)
        End If

        AmountInput5().Text = CStr(0)

        HintTextBox.Text = ""
        GetSearchTextBox2().Text = ""
        GetFifthTextBox().Text = ""
        GetSecondComboBox().Text = ""
        GetFourthTextBox().Text = ""

        GetAmountInput3().Text = StringTable.StringTable.GetResourceString(767910)

        ' Zeroing this is what blocks OnSaveClick until a new driver is chosen.
        _selectedDriverId2 = 0

        GetTextBoxName().Focus()

        ' CheckBox4 is only ever set to checked here; for any other RetryCount it keeps its
        ' previous state.
        If AppSettings.Defaults.RetryCount = 1 Then
            CheckBox4.Checked = True

        End If

        Dim jj As Integer

        For jj = 0 To LastLabelIndex
            CurrentFields(jj) = ""
        Next

        GetFilterCheckBox().Checked = False

        ConfirmFlag = 1

        GetEnableAlertCheckBox().Checked = True

        GetCaptionLabel().Text = ""
        GetMemoTextBox().Text = ""

        기사인증_초기화()

    End Sub

    ''' <summary>
    ''' Resets the authentication inputs: the dates go to today, the up-down values go to 0, the
    ''' text boxes are emptied, the main group box is disabled and a fixed set of checkboxes gets
    ''' its defaults. It also runs at the end of 기사_입력항목을clear하기.
    ''' </summary>
    Public Sub 기사인증_초기화()

        GetPhoneMaskBox().Text = Format(Now, "yyyy-MM-dd")
        CodeMaskBox().Text = Format(Now, "yyyy-MM-dd")

        GetComboBox14().Text = ""
        GetComboBox23().Text = ""

        RateUpDown().Value = 0D
        LimitUpDown().Value = 0D
        DiscountUpDown().Value = 0D
        QuantityUpDown().Value = 0D

        FaxTextBox().Text = ""

        TypeComboBox().Text = "인증정보"
        RegionComboBox2().Text = StringTable.StringTable.GetResourceString(767972)

        ContactTextBox().Text = ""
        CodeTextBox().Text = ""
        NameTextBox3().Text = ""
        CommentTextBox().Text = ""
        GetFirstTextBox().Text = ""
        GetThirdTextBox().Text = ""
        GetEventedTextBox().Text = ""


        ' The group box stays disabled after a reset, and nothing here enables it again.
        GetMainGroupBox().Enabled = False

        GetActiveCheckBox8().Checked = False
        GetCheckBox22().Checked = False

        GetComboBox14().Text = ""

        GetComboBox23().Text = ""

        GetTextBox13().Text = ""
        GetCheckBox22().Checked = False
        GetSearchTextBox().Text = ""
        GetInputTextBox().Text = ""
        GetStatusCheckBox().Checked = False
        GetActiveCheckBox2().Checked = False
        GetLockCheckBox().Checked = False

        GetDealerComboBox2().Text = "가입GRP"

        ' These two checkboxes default to checked and the other checkboxes here default to
        ' unchecked.
        GetSelectAllCheckBox3().Checked = True

        GetFilterCheckBox2().Checked = True


        GetExportCheckBox().Checked = False
        GetPrintCheckBox3().Checked = False
        GetAutoCheckBox2().Checked = False

        GetSearchTextBox4().Text = ""
    End Sub


End Class
End Namespace
