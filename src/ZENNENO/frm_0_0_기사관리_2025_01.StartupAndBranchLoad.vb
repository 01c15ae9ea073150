' Copies one driver's loaded record into the management form and prepares the form at startup by
' setting an access level and loading branch and agency lists from tb_대리점정보. 기사_0_관리프로그램시작 picks a
' level from GlobalState and ReportBuilder, may switch on branch mode, loads agencies, resets the
' form from GlobalState settings and then reads the driver's data. The two list loaders bind query
' results to a grid, let it fill with DoEvents, then copy the first column into
' GetTechnicianComboBox. Selecting an entry there sets _driverCode and reloads that driver, with
' _flag30 blocking a second call while one is running.
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the controls from the driver fields already held by the form. The certificate panel is
    ''' shown whenever a memo, an issue date or a non-empty CombinedDate exists.
    ''' </summary>
    Sub 기사인증_기사_변수내용을text로옮기기()


        ' When a memo or issue date is present, both branches below set the same controls, so
        ' CombinedDate does not change the result here.
        If Memo.Trim <> "" Or IssueDate.Trim <> "" Then

            With Me

                If CombinedDate.Trim = "" Or Mid(CombinedDate.Trim & vbNullChar, 1, 1) = vbNullChar Then

                    .GetComboBox2().Text = s_인증증명서draw업로드_s_20210117
                    .GetComboBox1().Text = IssueDate
                    .GetTextBox1().Text = Memo
                    .GetCheckBox102().Checked = True
                    .GetPanel2().Visible = True
                Else
                    .GetComboBox2().Text = s_인증증명서draw업로드_s_20210117
                    .GetComboBox1().Text = IssueDate
                    .GetTextBox1().Text = Memo
                    .GetCheckBox102().Checked = True
                    .GetPanel2().Visible = True

                End If

            End With

        Else
            ' Appending vbNullChar means Mid never gets an empty string, so a value starting with
            ' a null character is treated like a blank one and the certificate panel is hidden.
            If CombinedDate.Trim = "" Or Mid(CombinedDate.Trim & vbNullChar, 1, 1) = Chr(0) Then

                With Me
                    .GetComboBox1().Text = ""
                    .GetComboBox2().Text = ""

                    CombinedDate = ""

                    .GetPanel2().Visible = False
                    .GetCheckBox102().Checked = False

                End With
            Else
                With Me
                    ' The first 10 characters are kept as the date, e.g. "2024-05-01 09:00" shows
                    ' "2024-05-01"; a non-empty IssueDate then replaces it.
                    .GetComboBox1().Text = Mid(CombinedDate & vbNullChar, 1, 10).Trim
                    .GetComboBox2().Text = s_인증증명서draw업로드_s_20210117
                    If IssueDate.Trim <> "" Then .GetComboBox1().Text = IssueDate
                    .GetTextBox1().Text = Memo
                    .GetCheckBox102().Checked = True
                    .GetPanel2().Visible = True
                End With

            End If
        End If

        JoinDateMaskedTextBox().Text = Affiliation


        Dim s_생년월일 As String = ""


        ' Adding 100000000 pads the number to nine digits, and Mid from position 2 drops the
        ' leading 1. Example: Department "19850312" gives "119850312", then "19850312", split into
        ' 19, 85, 03 and 12. An empty value gives "00000000", so all four boxes get 0.
        s_생년월일 = Mid(Str(100000000 + Val(Department)).Trim, 2, 8)
        QuantityNumeric().Value = Mid(s_생년월일, 1, 2)
        ExperienceNumeric().Value = Mid(s_생년월일, 3, 2)
        RateNumeric().Value = Mid(s_생년월일, 5, 2)
        AgeNumeric().Value = Mid(s_생년월일, 7, 2)

        GetTextBox05().Text = Address

        ' An empty stored number is shown as the placeholder "010-0000-0000" rather than left
        ' blank.
        If s_총판전화번호 = "" Then
            GradeComboBox().Text = "010-0000-0000"
        Else
            GradeComboBox().Text = s_총판전화번호
        End If

        If s_대리점전화번호 = "" Then
            RegionComboBox().Text = "010-0000-0000"
        Else
            RegionComboBox().Text = s_대리점전화번호
        End If
        GetTextBox04().Text = s_A지사명
        GetTextBox02().Text = AccountNo

        NotesTextBox().Text = Rating

        GetTextBox03().Text = Guarantor
        GetTextBox06().Text = DriverId2

        ' Only a 13-character phone is split: characters 1-6 go to AreaCodePart and 7-13 go to
        ' Email. Any other length clears both.
        If Phone.Length = 13 Then
            AreaCodePart = Mid(Phone, 1, 6)
            Email = Mid(Phone, 7, 7)
        Else
            AreaCodePart = ""
            Email = ""
        End If

        GetTextBox08().Text = AreaCodePart
        GetTextBox07().Text = Email

        GetSearchTextBox().Text = DriverName
        GetBirthDateBox().Text = s_좌표정보
        ' These flags count as set only when equal to 1; any other value unchecks the box.
        If CertificationStep = 1 Then
            GetRetiredCheckBox().Checked = True
        Else
            GetRetiredCheckBox().Checked = False
        End If
        GetTextBox1().Text = Category
        GetTextBox2().Text = MobileNumber
        If i_포천사용자통합_20210901 = 1 Then
            GetCheckBox12().Checked = True
        Else
            GetCheckBox12().Checked = False
        End If

        If IsRetired = 1 Then
            GetCheckBox5().Checked = True
        Else
            GetCheckBox5().Checked = False
        End If

        If IsSuspended = 1 Then
            GetCheckBox7().Checked = True
        Else
            GetCheckBox7().Checked = False
        End If

        If IsVerified = 1 Then
            GetCheckBox6().Checked = True
        Else
            GetCheckBox6().Checked = False
        End If

        If IsSuspended2 = 1 Then
            GetCheckBox11().Checked = True
        Else
            GetCheckBox11().Checked = False
        End If

        '마이대리또는 마이택시

        If HasLicense = 1 And HasRenewal = 1 Then
            '마이대리또는 마이택시
            GetCheckBox92().Checked = True
            GetCheckBox8().Checked = True
            GetStatusComboBox().Text = "마이대리 또는 마이택시"

        Else

            ' Both 1 checks both boxes and both 0 clears them. A mixed pair is rewritten to
            ' HasLicense 0 and HasRenewal 1, so only GetCheckBox8 ends up checked.
            If HasLicense = 0 And HasRenewal = 0 Then
                '마이대리또는 마이택시
                GetCheckBox92().Checked = False
                GetCheckBox8().Checked = False
                GetStatusComboBox().Text = "마이대리 또는 마이택시 아님"

            Else
                GetCheckBox92().Checked = False
                GetCheckBox8().Checked = True
                HasLicense = 0
                HasRenewal = 1
                GetStatusComboBox().Text = "마이대리 또는 마이택시"
            End If
        End If


    End Sub
    ''' <summary>
    ''' Characters 2-3 of the sender's string form are read as a one-based number and used as an
    ''' index into StatusLabels. For example, a string beginning "x12" toggles StatusLabels(11)
    ''' between white and light green.
    ''' </summary>
    Private Sub ToggleItemBackColor(sender As System.Object, e As System.EventArgs)

        Dim s_번호 As Integer = Val(Mid(sender.ToString, 2, 2)) - 1

        If StatusLabels(s_번호).BackColor = System.Drawing.Color.White Then
            StatusLabels(s_번호).BackColor = Color.FromArgb(192, 255, 192)
        Else
            StatusLabels(s_번호).BackColor = System.Drawing.Color.White
        End If
    End Sub

    Private Sub OnOptionButtonClick(sender As Object, e As EventArgs)
        ' The flag is cleared before the dialog opens and tested after it closes. If it is still
        ' False, the handler exits; only the app-option case goes on to reload the driver data.
        AppSettings.Defaults.CheckForUpdates = False
        Dim s_버튼명 = sender.ToString
        Select Case s_버튼명

            Case "아마존 추가지출 옵션설정"
                Frm_F_추가지출_옵션설정.시작(_driverCode, 2)
                If AppSettings.Defaults.CheckForUpdates = False Then
                    Exit Sub
                End If

            Case "앱 추가지출 옵션설정"

                Frm_F_추가지출_옵션설정.시작(_driverCode, 3)
                If AppSettings.Defaults.CheckForUpdates = False Then
                    Exit Sub
                End If

                기사_기본자료읽기()


        End Select

    End Sub

    Public Sub 기사_0_관리프로그램시작()

        ' A failing step is skipped and execution continues with the next line, so startup runs to
        ' the end even if a server call throws.
        On Error Resume Next

        If GlobalState.DatabaseName Is Nothing Then

            GlobalState.s_액세스전화번호_20180910 = str_첫화면_액세스전화번호

            GetFilterComboBox().Text = s_총판명
            ServerLauncher.ServerSetup.Configure()

        End If


        ' Access level: "99" or driver code "S" gives 9, administrator use gives 3, FailedCount =
        ' 1 gives 3, and anything else gives 0.
        If GlobalState.s_사용자level_관리미사용 = "99" Or _driverCode = "S" Then
            _intValue54 = 9
        ElseIf GlobalState.y_관리자사용 Then
            _intValue54 = 3
        Else
            If App.DataAccess.ReportBuilder.FailedCount = 1 Then
                _intValue54 = 3
            Else
                _intValue54 = 0
            End If

        End If

        ' On a match, the filter combo gets the server list, the level is raised to 9, and
        ' BranchMode is set to 1. This block must run before the branch-mode test below, which
        ' reads BranchMode.
        If GlobalState.s_사용자level_관리미사용 = StringTable.StringTable.GetResourceString(372794) Or _driverCode = StringTable.StringTable.GetResourceString(372804) Then
            Dim cbo_필터 As ComboBox = GetFilterComboBox()
            ServerLauncher.ServerSetup.PopulateServerList(cbo_필터)
            SetFilterComboBox(cbo_필터)
            If GlobalState.s_액세스전화번호_20180910 <> "" Then
                GetFilterComboBox().Text = GlobalState.s_액세스전화번호_20180910
            End If
            GetListPanel2().Visible = True
            _intValue54 = 9
            App.DataAccess.ReportBuilder.BranchMode = 1
        Else
            GetListPanel2().Visible = False
        End If

        ' In branch mode with a category, agencies are loaded for the whole distributor (mode 0).
        ' Otherwise, when FailedCount is 1, they are loaded for the branch named in ItemName (mode
        ' 1).
        If App.DataAccess.ReportBuilder.BranchMode = 1 And App.DataAccess.ReportBuilder.Category.Trim <> "" Then
            대리점읽어오기_2025("", 0)
        ElseIf App.DataAccess.ReportBuilder.FailedCount = 1 Then
            GetContentPanel().Visible = True
            대리점읽어오기_2025(App.DataAccess.ReportBuilder.ItemName, 1)
        End If

        기사_기본폼을_초기화한다()

        해당기사_버턴표시하기_2025()
        버턴사용여부변경하기()

        원터치콜_표시하기_20240716()

        기사_기본자료읽기()
    End Sub
    ''' <summary>
    ''' Lists the branch names under the given regional head, taking only rows whose agency is
    ''' '1대리점'. Single quotes are doubled so the name cannot end the SQL literal.
    ''' </summary>
    Sub 지사읽어오기_2025(ByVal S_총판명 As String)

        GetTechnicianGrid().VirtualMode = True


        Dim S_SQLStmt As String = ""

        S_SQLStmt = "SELECT A지사명 "
        S_SQLStmt += "FROM tb_대리점정보 "
        S_SQLStmt += "WHERE (지역본부 = '" + Replace(S_총판명, "'", "''") + "') "
        S_SQLStmt += " and (B대리점명 = '1대리점') "

        S_SQLStmt += "ORDER BY A지사명"


        DataAccess2.ServerRegistry.ConfigureServerOne()

        ' The table is bound below only when this query succeeds.
        If DataAccess2.ServerRegistry.Server15.GetDatatable(S_SQLStmt, _dataAdapter23, _dataTable23) = False Then
            ' If the query fails, nothing is bound and the grid and combo keep their earlier
            ' contents.
            Exit Sub


        Else

        End If

        _bindingSource2.DataSource = _dataTable23
        _bindingSource2.Filter = ""

        GetTechnicianGrid().DataSource = _bindingSource2

        ' Lets the grid process the new data source so that RowCount is current before it is read.
        System.Windows.Forms.Application.DoEvents()


        ' The combo is cleared only when rows exist; an empty result hides the panel but leaves
        ' the old combo items in place.
        If GetTechnicianGrid().RowCount > 0 Then

            GetContentPanel().Visible = True

            GetTechnicianComboBox().Items.Clear()

            For i = 0 To GetTechnicianGrid().RowCount - 1
                Dim S_선택결과 = GetTechnicianGrid().Rows(i).Cells(0).Value.ToString.Trim
                GetTechnicianComboBox().Items.Add(S_선택결과)

            Next

        Else

            GetContentPanel().Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Re-enables the input panels, clears entries, loads grid sizes and the driver record, then
    ''' maps GlobalState settings onto the checkboxes and into paired fields.
    ''' </summary>
    Sub 기사_기본폼을_초기화한다()

        GetDetailPanel().Enabled = True
        GetInputPanel().Enabled = True
        DriverInfoPanel().Enabled = True
        GetAccountNameComboBox().Enabled = True

        기사_입력항목을clear하기()
        _flag23 = True

        기사_GridSize읽어오기()

        App.Configuration.RecordLoader.LoadRecord(_driverCode, GlobalState.i_기사대기상태)

        If GlobalState.i_기사현금콜_배제_20201108 = 1 Then
            GetCashCallExcludeCheckBox().Checked = True
        Else
            GetCashCallExcludeCheckBox().Checked = False

        End If

        기사_콜_지연표시_구분하기()


        If GlobalState.i_장거리건수제한설정사용 = 1 Then
            GetLongDistanceLimitCheckBox().Checked = True
        Else
            GetLongDistanceLimitCheckBox().Checked = False
        End If
        CType(GetDistanceLimitCountInput(), TextBox).Text = GlobalState.i_거리제한건수제한.ToString()


        기사_항목읽기()

        GetMonthComboBox().Text = "24시간이내"
        If GlobalState.g_운임정산_사용 Then
            GetFareSettlementControl().Enabled = False
        End If

        ' Value 2 hides the user-type panel, values above 2 show it disabled, and lower values
        ' show it enabled.
        If GlobalState.i_UtypeType구분_20200504 = 2 Then

            GetUserTypePanel().Visible = False
        Else

            GetUserTypePanel().Visible = True

            If GlobalState.i_UtypeType구분_20200504 > 2 Then
                GetUserTypePanel().Enabled = False
            Else
                GetUserTypePanel().Enabled = True
            End If
        End If

        ' 1 or 11 checks only the first box, 2 checks both, and 0 or 10 checks neither; any other
        ' value leaves both boxes as they were.
        Select Case GlobalState.i_UtypeType구분_20200504
            Case 1, 11
                GetUserTypeCheckBox1().Checked = True

                GetUserTypeCheckBox2().Checked = False

            Case 2
                GetUserTypeCheckBox1().Checked = True
                GetUserTypeCheckBox2().Checked = True

            Case 0, 10

                GetUserTypeCheckBox2().Checked = False
                GetUserTypeCheckBox1().Checked = False

        End Select

        ' A positive count checks the box and shows the number; zero or less clears both.
        If GlobalState.i_추가지출건수표시여부_20220209 > 0 Then
            GetReportCheckBox().Checked = True
            CType(GetAmountInput(), TextBox).Text = GlobalState.i_추가지출건수표시여부_20220209
        Else
            GetReportCheckBox().Checked = False
            CType(GetAmountInput(), TextBox).Text = ""
        End If

        If GlobalState.pastCallsFirst = 1 Then
            GetContactDisplayCheckBox().Checked = True
        Else
            GetContactDisplayCheckBox().Checked = False
        End If
        '광고사용/사용안함
        If GlobalState.i_광고사용_0_사용_1_사용불가 = 0 Then

            GetAdvertisingCheckBox().Checked = True
        Else
            GetAdvertisingCheckBox().Checked = False
        End If

        If GlobalState.i_총판_0_통계_콜사용차단 = 1 Then
            MessageSendAllowedCheckBox().Checked = True
        Else
            MessageSendAllowedCheckBox().Checked = False
        End If


        '''콜화면제한사용
        If GlobalState.remainingTimeSort = 1 Then
            GetRemainingTimeOrderCheckBox().Checked = True
        Else
            GetRemainingTimeOrderCheckBox().Checked = False

        End If
        '  콜화면제한거리
        If GlobalState.i_콜화면제한거리 = 1 Then
            GetDestinationDistanceCheckBox().Checked = True        '거리 2020.06.11
        Else
            GetDestinationDistanceCheckBox().Checked = False       '전체콜 0
        End If
        CType(GetWageInput(), TextBox).Text = GlobalState.depositBalance
        If GlobalState.ownCallSelected = 1 Then
            GetShowAllCheckBox().Checked = True '프린트사용
        Else
            GetShowAllCheckBox().Checked = False '전체콜
        End If

        ' Each setting below is copied into two fields, so both start with the same value after
        ' initialization.
        _editedLevel = GlobalState.hideBalloons
        _intValue79 = _editedLevel

        기사앱_기사통계항목숨기기설정_20220222()

        _editedStartDay = GlobalState.i_거리제한건수제한
        _articleSortIndex = _editedStartDay

        _editedEndDay = GlobalState.endDaySetting
        _contractSortIndex = _editedEndDay

        _editedOvertime = GlobalState.overtimeSetting
        _billingSortIndex = _editedOvertime

        _editedNightShift = GlobalState.nightShiftSetting
        _intValue77 = _editedNightShift

        _editedRank = GlobalState.rankSetting
        _intValue71 = _editedRank

        _articleFilterIndex = GlobalState.articleFilterSetting
        _contractGroupIndex = _articleFilterIndex

        IsNightMode = GlobalState.nightModeSetting
        _nightModeState = IsNightMode

        IsWeekendMode = GlobalState.weekendModeSetting
        _intValue84 = IsWeekendMode

        _editedRegion = GlobalState.multiplier
        _intValue72 = _editedRegion

        _editedBranch = GlobalState.branchSetting
        _intValue73 = _editedBranch

        ' A positive distance limit turns the limit on and keeps its count; zero or a negative
        ' value turns it off with a count of 0.
        If GlobalState.distanceLimitCount > 0 Then
            _distanceLimitState = 1
            _distanceLimitCount = GlobalState.distanceLimitCount
        Else
            _distanceLimitState = 0
            _distanceLimitCount = 0
        End If

        _intValue80 = _distanceLimitState

        _articleGroupIndex = _distanceLimitCount

        _dispatchRejectState = GlobalState.dispatchRejectSetting
        _intValue78 = _dispatchRejectState

        기사차감설정보기_20240807()

    End Sub

    ''' <summary>
    ''' Lists agencies with E총판별 = 1 and a positive 대리점관리비율, leaving out '1대리점'. Mode 0 matches the
    ''' distributor's own agency key, and mode 1 matches the key built from distributor, branch and
    ''' "대리점". S_A지사명 is used only in mode 1.
    ''' </summary>
    Sub 대리점읽어오기_2025(ByVal S_A지사명 As String, ByVal i_지사장여부 As Integer)

        GetTechnicianGrid().VirtualMode = True

        Dim S_SQLStmt As String = ""


        S_SQLStmt = "SELECT B대리점명 "
        S_SQLStmt += "FROM tb_대리점정보 "
        S_SQLStmt += "WHERE (E총판별 = 1) "
        S_SQLStmt += "AND (대리점관리비율 > 0) "

        If i_지사장여부 = 0 Then
            S_SQLStmt += " and 지역본부 + A지사명 = '" + Replace(s_총판명, "'", "''") + "』대리점' "
        Else
            S_SQLStmt += " and 지역본부 = '" + Replace(s_총판명, "'", "''") + "』" + Replace(S_A지사명, "'", "''") + "』대리점' "
        End If
        S_SQLStmt += " and (B대리점명 <> '1대리점') "


        S_SQLStmt += "ORDER BY B대리점명"

        DBconnection_대리점()

        ' The query result is not checked, so binding goes ahead with whatever DT_대리점불러오기_DT
        ' holds.
        If DataAccess2.ServerRegistry.Server14.GetDatatable(S_SQLStmt, _dataAdapter26, DT_대리점불러오기_DT) = False Then


        Else

        End If

        _bindingSource4.DataSource = DT_대리점불러오기_DT
        _bindingSource4.Filter = ""

        GetDetailGrid().DataSource = _bindingSource4

        System.Windows.Forms.Application.DoEvents()

        ' The combo is cleared first. With no rows, its only item becomes the current _driverCode
        ' and the panel is hidden.
        GetTechnicianComboBox().Items.Clear()
        If GetDetailGrid().RowCount > 0 Then

            GetContentPanel().Visible = True
            For i = 0 To GetDetailGrid().RowCount - 1
                Dim S_선택결과 = GetDetailGrid().Rows(i).Cells(0).Value.ToString.Trim
                GetTechnicianComboBox().Items.Add(S_선택결과)
            Next

        Else
            GetContentPanel().Visible = False
            GetTechnicianComboBox().Items.Add(_driverCode)
        End If

    End Sub

    Private Sub OnAgencyComboChanged(sender As Object, e As EventArgs)

        ' Servers are reconfigured only when the chosen entry differs from the stored access
        ' number. The text is then reset from GlobalState and the region list is refilled from its
        ' query.
        If GetFilterComboBox().Text <> GlobalState.s_액세스전화번호_20180910 Then
            GlobalState.s_액세스전화번호_20180910 = GetFilterComboBox().Text
            ServerLauncher.ServerSetup.Configure()
            GetFilterComboBox().Text = GlobalState.s_액세스전화번호_20180910
            RegionComboBox().Items.Clear()
            App.Configuration.RecordLoader.FillComboFromQuery(RegionComboBox(), GlobalState.s_지역조회쿼리)
        End If

    End Sub

    Private Sub OnDriverListSelected(sender As Object, e As EventArgs)

        ' _flag30 is held True while a selection is handled, so a second call does nothing. It is
        ' reset on both paths before 기사_기본자료읽기 runs.
        If Not _flag30 Then
            _flag30 = True
            _driverCode = If(GetTechnicianComboBox().SelectedItem Is Nothing, "", GetTechnicianComboBox().SelectedItem.ToString)
            ' With nothing selected, the driver code falls back to LoginId and no data is
            ' reloaded.
            If _driverCode = "" Then
                _driverCode = LoginId
                _flag30 = False
            Else
                If _flag31 Then
                    _flag31 = False
                End If
                _flag30 = False
                기사_기본자료읽기()
            End If
        End If

    End Sub
End Class
End Namespace
