' Drives the edit side of the additional-expense option form. It fills the category, reason and
' agency combo boxes according to the login part, keeps the start date, end date and day count in
' step, and copies a selected row's cached cell values back into the input controls. Agency lists
' come either from a database query built from GlobalState values or from GlobalState.DatabaseName
' alone. Combo changes write the new choice into GlobalState before reloading, so the calls that
' follow read the updated value.
Imports AppGlobals
Imports DataAccess2
Imports App.DataAccess
Imports ServerLauncher

Namespace ZENNENO
Partial Public Class Frm_F_추가지출_옵션설정
    Inherits Form

    ''' <summary>
    ''' Position in _cellValues of the flag that 선택항목을_변수를_TEXT로 maps onto the in-use/pause check
    ''' box; only the exact text "1" counts as set.
    ''' </summary>
    Private Const CheckFlagIndex As Integer = 18


    ''' <summary>
    ''' Mode 0 derives the inclusive day count from the two dates, so start and end on the same day
    ''' gives 1, and the 1st to the 10th gives 10. Any other mode derives the end date from the day
    ''' count instead. Runtime errors, such as an unparsable date, are skipped by On Error Resume
    ''' Next and leave the target control unchanged.
    ''' </summary>
    Public Sub 일수계산하기(ByVal i_계산종류 As Integer)
        On Error Resume Next
        Dim nRow As Integer = 0

        If i_계산종류 = 0 Then
            ' With no end date there is nothing to count, so the day-count box keeps its value.
            If EndDateMaskBox.Text = "" Then
                Exit Sub
            End If
            nRow = DateDiff("d", StartDateMaskBox.Text, EndDateMaskBox.Text) + 1
            GetDayCountInput().Text = nRow
            Exit Sub
        End If

        '거래기간을 입력했을경우
        If Val(GetDayCountInput().TextNoComma) > 0 Then
            ' Count minus one keeps the range inclusive: a count of 10 sets the end to start plus
            ' 9 days. A count of zero or non-numeric text gives Val 0, so the end date is left
            ' alone.
            EndDateMaskBox.Text = Format(DateAdd("d", Val(GetDayCountInput().TextNoComma) - 1, StartDateMaskBox.Text), "yyyy-MM-dd")
        End If
    End Sub

    ''' <summary>
    ''' Typing a day count always recomputes the end date (mode 1), never the count itself.
    ''' </summary>
    Private Sub OnDayCountChanged(sender As Object, e As EventArgs)
        일수계산하기(1)
    End Sub

    Private Sub OnGridCellContentClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub OnGridCellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub OnTargetTextChanged(sender As Object, e As EventArgs)
        ' GlobalState and _baseCode are only rewritten when the combo differs from the current
        ' database name. The target data is reloaded either way.
        If GetBaseAgencyCombo().Text <> GlobalState.DatabaseName Then
            GlobalState.DatabaseName = GetBaseAgencyCombo().Text
            GetBaseAgencyCombo().Text = GlobalState.DatabaseName
            _baseCode = GlobalState.DatabaseName
        End If
        대상자료읽어오기19()

    End Sub

    Private Sub OnAgencyChanged(sender As Object, e As EventArgs)
        ' Only the two login parts read here can switch the queried agency.
        If GlobalState.Gst_로그인파트 = StringTable.StringTable.GetResourceString(847246) Or GlobalState.Gst_로그인파트 = StringTable.StringTable.GetResourceString(847256) Then
            If GetPeriodCombo().Text <> GlobalState.Gst_조회대리점이름 Then
                GlobalState.Gst_조회대리점이름 = GetPeriodCombo().Text
                ' The global name is stored before ServerSetup.Configure and the agency reload, so
                ' both run against the newly chosen agency. The combo text is reassigned from the
                ' global afterwards.
                ServerSetup.Configure()
                대리점읽어오기()
                GetPeriodCombo().Text = GlobalState.Gst_조회대리점이름
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the base-agency, account and sort combos together so they always list the same
    ''' agencies. All three are cleared first, so repeated calls do not duplicate entries.
    ''' </summary>
    Public Sub 대리점읽어오기()
        Dim myConn As New SqlClient.SqlConnection
        Dim myDR As SqlClient.SqlDataReader = Nothing
        Dim sSql As String
        Dim sData As String
        Dim nRow As Integer
        GetBaseAgencyCombo().Items.Clear()
        AccountCombo.Items.Clear()
        SortCombo.Items.Clear()

        If GlobalState.Gst_로그인파트 = StringTable.StringTable.GetResourceString(847264) Or GlobalState.Gst_로그인파트 = StringTable.StringTable.GetResourceString(847274) Then
            nRow = 0
            sSql = ""
            sSql = StringTable.StringTable.GetResourceString(847282)
            ' Two fixed center names use a fixed clause. Any other name is embedded as a SQL
            ' literal with its single quotes doubled, so a name containing ' still yields valid
            ' SQL text.
            If GlobalState.Gst_조회대리점이름 = "우리카드" Or GlobalState.Gst_조회대리점이름 = "우리F2" Then
                sSql = sSql & StringTable.StringTable.GetResourceString(847372)
            Else
                sSql = sSql & " AND 센터명='" & Replace(GlobalState.Gst_조회대리점이름, "'", "''") & StringTable.StringTable.GetResourceString(847536)
            End If
            ' For this login part the query is further narrowed by the current user, quoted the
            ' same way.
            If GlobalState.Gst_로그인파트 = StringTable.StringTable.GetResourceString(847580) Then
                sSql = sSql & StringTable.StringTable.GetResourceString(847588) & Replace(GlobalState.CurrentUser, "'", "''") & StringTable.StringTable.GetResourceString(847614)
            End If
            sSql = sSql & StringTable.StringTable.GetResourceString(847622)


            Try
                Call ServerRegistry.Database.GetReader(myConn, sSql, myDR)
                Do While myDR.Read
                    ' Concatenating with "" turns a DBNull column into an empty string instead of
                    ' failing the conversion.
                    sData = "" & myDR("대리점")
                    GetBaseAgencyCombo().Items.Add(sData)
                    AccountCombo.Items.Add(sData)
                    SortCombo.Items.Add(sData)
                Loop
                Call ServerRegistry.Database.CloseReader(myConn, myDR)
            Catch ex As Exception
                ' The reader is closed on both paths. A read error is shown to the user, and the
                ' combos keep the rows added before it.
                Call ServerRegistry.Database.CloseReader(myConn, myDR)
                MsgBox("대리점 목록을 읽지 못했습니다. " & ex.Message, MsgBoxStyle.Exclamation)
            End Try

            ' Returns here so the single-entry fallback below is never added on top of the query
            ' results.
            Exit Sub
        End If
        ' For other login parts, only the current database name is offered, and the account combo
        ' stays empty.
        GetBaseAgencyCombo().Items.Add(GlobalState.DatabaseName)
        SortCombo.Items.Add(GlobalState.DatabaseName)

    End Sub

    Private Sub OnDeductionTextChanged(sender As Object, e As EventArgs)

        ' The header panel is shown only while the mode combo holds this one resource value; any
        ' other text hides it.
        If GetModeCombo().Text = StringTable.StringTable.GetResourceString(847672) Then
            GetHeaderPanel().Visible = True
        Else
            GetHeaderPanel().Visible = False
        End If

    End Sub

    Public Sub 대리점차감인가확인()


    End Sub

    ''' <summary>
    ''' The monthly auto-deduction check runs before the driver-to-driver item setup.
    ''' </summary>
    Private Sub OnSettingsLoad(sender As Object, e As EventArgs)
        월자동차감설정확인()
        기사to기사인경우_항목선택_세팅하기()
    End Sub

    ''' <summary>
    ''' Puts the form into action mode 2 and resets the inputs: the start box gets today's date, and
    ''' the end box gets the current date and time. Grids, both radios, the active index and both
    ''' lists are cleared before refilling, so repeated clicks start from the same state.
    ''' </summary>
    Private Sub OnEditButtonClick(sender As Object, e As EventArgs)
        _actionMode = 2
        GetStartDateBox().Text = Format(Now, "yyyy-MM-dd")
        GetEndDateBox().Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
        GetDetailGrid().Rows.Clear()
        GetExpenseGrid2().DataSource = Nothing
        GetExpenseGrid2().Rows.Clear()
        GetNoneRadio().Checked = False
        GetPercentRadio().Checked = False
        _activeIndex = 0
        CategoryCombo.Items.Clear()
        GetReasonCombo().Items.Clear()
        Dim cbo As ComboBox
        If GlobalState.Gst_로그인파트 = StringTable.StringTable.GetResourceString(847738) Then
            ' The period combo is filled by ServerSetup and handed back through SetPeriodCombo.
            ' The previously chosen agency name is restored only if one was stored.
            cbo = GetPeriodCombo()
            ServerSetup.PopulateServerList(cbo)
            SetPeriodCombo(cbo)
            If GlobalState.Gst_조회대리점이름 <> "" Then
                GetPeriodCombo().Text = GlobalState.Gst_조회대리점이름
            End If
            ' This login part gets 19 categories and 20 reasons.
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847748))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847760))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847772))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847782))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847792))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847808))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847828))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847848))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847868))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847884))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847902))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847922))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847936))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847956))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847970))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(847990))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848008))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848028))
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848048))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848068))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848080))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848092))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848102))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848112))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848128))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848148))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848168))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848188))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848204))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848222))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848242))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848256))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848276))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848290))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848310))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848328))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848348))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848368))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848388))
            GetFixedAmountRadio().Visible = True
            GetPeriodCombo().Visible = True
            GetBaseAgencyCombo().Visible = True
            GetHelpButton().Visible = True
            대리점읽어오기()
            ' _baseCode is applied after 대리점읽어오기, because that reload clears the base-agency list.
            GetBaseAgencyCombo().Text = _baseCode
            Exit Sub
        End If
        ' Every other login part gets 8 categories and 9 reasons. Full rights or a FailedCount of
        ' exactly 1 adds one more of each below.
        CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848398))
        CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848410))
        CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848422))
        CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848432))
        CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848442))
        CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848462))
        CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848478))
        CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848496))
        GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848516))
        GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848528))
        GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848540))
        GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848550))
        GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848560))
        GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848580))
        GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848596))
        GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848614))
        GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848634))
        If ReportBuilder.FailedCount = 1 Then
            GetFixedAmountRadio().Visible = True
        End If
        ' Without full rights and with any other FailedCount, the agency selector is hidden, and
        ' the account combo is pinned to the current database as its only entry.
        If GlobalState.gBool_전체권한 Or ReportBuilder.FailedCount = 1 Then
            GetBaseAgencyCombo().Visible = True
            GetHelpButton().Visible = True
            센터대리점읽기_20181128_2(True)
            CategoryCombo.Items.Add(StringTable.StringTable.GetResourceString(848644))
            GetReasonCombo().Items.Add(StringTable.StringTable.GetResourceString(848664))
        Else
            GetBaseAgencyCombo().Visible = False
            GetHelpButton().Visible = False
            AccountCombo.Items.Clear()
            AccountCombo.Items.Add(GlobalState.DatabaseName)
            AccountCombo.Text = GlobalState.DatabaseName
        End If

    End Sub

    Private Sub OnReportButtonClick(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnDeleteSelectedClick(sender As Object, e As EventArgs)

        ' Confirmation is asked only when more than one row is selected. Declining clears the
        ' selection and stops; one row or none goes straight to clearing the inputs.
        If GetDetailGrid().SelectedRows.Count > 1 Then
            If MsgBox("선택된항목 : " & GetDetailGrid().SelectedRows.Count & "건이 선택되었습니다. 선택된항목을 초기화 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Else
                GetDetailGrid().ClearSelection()
                Exit Sub
            End If
        End If
        입력항목을clear하기()
        GetCloseButton().Enabled = True
        GetCancelButton2().Enabled = True
        GetExpenseGrid2().ClearSelection()
    End Sub

    Private Sub OnOpenDialogClick(sender As Object, e As EventArgs)

        ' Shown modally, so this handler blocks until that dialog closes.
        Call Frm_F_문안바로등록_최초등록.ShowDialog()

    End Sub
    ''' <summary>
    ''' Copies _cellValues into the inputs by fixed index. Index 5 is split by 출금처_내용만들기 into the
    ''' period and type combos. Index 13 is either the sort and account name or the mode text,
    ''' depending on the branch below. The monthly auto-deduction check runs after the dates and day
    ''' count are set.
    ''' </summary>
    Public Sub 선택항목을_변수를_TEXT로()
        AmountInput.Text = _cellValues(0)
        GetAmountTextBox().Text = _cellValues(1)
        CategoryCombo.Text = _cellValues(2)
        Dim sData As String
        Dim sSource As String = ""
        sData = ""
        출금처_내용만들기(_cellValues(5), sSource, sData)
        PeriodCombo.Text = sSource
        TypeCombo.Text = sData
        StartDateMaskBox.Text = _cellValues(8) '시작일
        EndDateMaskBox.Text = _cellValues(9) '종료일
        ' The loaded dates are also kept in _itemNotes at the same indexes.
        _itemNotes(8) = StartDateMaskBox.Text
        _itemNotes(9) = EndDateMaskBox.Text
        GetDepositAgentCombo().Text = _cellValues(10)
        NoteTextBox.Text = _cellValues(11)
        GetDayCountInput().Text = _cellValues(12)
        월자동차감설정확인()
        LimitInput.Text = _cellValues(14)

        ' An auto-deduction type, or an empty period and type, is treated as a simple expense.
        ' Index 13 then names the account. When it differs from index 3, the driver-to-driver
        ' deposit names are loaded for it.
        If sData = "자동차감" Or (PeriodCombo.Text = "" And TypeCombo.Text = "") Then
            GetModeCombo().Text = "단순지출"
            GetHeaderPanel().Visible = True
            SortCombo.Text = _cellValues(13)
            If _cellValues(3) <> _cellValues(13) Then
                기사To기사_입금기사명_items_입력하기_230421(_cellValues(13))
            End If
            DepositAgentCombo.Text = _cellValues(17)
            AccountCombo.Text = _cellValues(13)
            GetHeaderPanel().Visible = True
        Else
            GetModeCombo().Text = _cellValues(13)
            GetHeaderPanel().Visible = False
        End If
        DepositAgentCombo.Text = _cellValues(17)

        ' The footer appears only when type, period, percent radio and one of two categories all
        ' match. The sort combo is then cut down to the single account currently shown, and the
        ' mode switches to agency expense.
        If TypeCombo.Text = "매출차감" And PeriodCombo.Text = "광민이월" And GetPercentRadio().Checked = True And (CategoryCombo.Text = StringTable.StringTable.GetResourceString(848802) Or CategoryCombo.Text = StringTable.StringTable.GetResourceString(848814)) Then
            FooterPanel.Visible = True
            SortCombo.Items.Clear()
            GetModeCombo().Text = "대리점지출"
            SortCombo.Items.Add(AccountCombo.Text)
            SortCombo.Text = AccountCombo.Text
        Else
            FooterPanel.Visible = False
        End If

        ' The flag is reset on every call, so a row without the "1" flag never inherits the
        ' previous row's state.
        _isDeductionChecked = False
        If _cellValues(CheckFlagIndex) = "1" Then
            GetInUsePauseCheckBox().Checked = True
            _isDeductionChecked = True
        Else
            GetInUsePauseCheckBox().Checked = False
        End If

    End Sub


End Class

End Namespace
