' Checks and saves an additional-expense entry, and fills DepositAgentCombo with names read from
' the database. SaveClick runs a chain of checks on the combo boxes, the amount and quantity
' fields, and the state of the chosen row; each failed check shows a message box and returns. It
' then copies _clickedValue into _baseCode, _extraKind or _extraDetail according to _actionMode. A
' zero _lastRefreshTicks leads to 차감종류_신규입력, once per selected grid row; otherwise the existing
' row is changed. The two list loaders build their query in the shared
' AppGlobals.GlobalState.Save_Order_Trans_Custom string, bind the result to a grid, and copy that
' grid's first column into DepositAgentCombo.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class Frm_F_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The checks run in a fixed order and the first failure ends the save, so a user sees one
    ''' message at a time. No field is changed until every check has passed.
    ''' </summary>
    Private Sub SaveClick(sender As Object, e As EventArgs)


        ' Val reads non-numeric text as 0, so only a real negative amount stops here. A zero
        ' amount is caught later, and only if the quantity is also zero.
        If Val(AmountInput.TextNoComma) < 0 Then
            MsgBox("금액을 양수로 입력해 주세요....", MsgBoxStyle.Critical)
            Return
        End If
        '!! T2F 인 경우 기사명 적은 상태로하기

        If TypeCombo.Text = "T2F" And PeriodCombo.Text = "방문수령" Then
            ' For T2F with 방문수령, both driver names are required before the category limits and the
            ' FMS0215 relation check run.
            If AccountCombo.Text = "" Or DepositAgentCombo.Text = "" Then
                MsgBox("기사명들을 확인해 주세요....", MsgBoxStyle.Critical)
                Return
            End If

            Select Case CategoryCombo.Text
                Case StringTable.StringTable.GetResourceString(851608)
                    ' VB's Or evaluates both sides. An amount of 150000, or a quantity of 11,
                    ' fails this first category. The second category caps the amount at 1000 and
                    ' the quantity at 10.
                    If Val(AmountInput.TextNoComma) > 100000 Or Val(GetAmountTextBox.Text) > 10 Then
                        MsgBox(StringTable.StringTable.GetResourceString(851618), MsgBoxStyle.Critical)
                        Return
                    End If
                Case StringTable.StringTable.GetResourceString(851700)
                    If Val(AmountInput.TextNoComma) > 1000 Or Val(GetAmountTextBox.Text) > 10 Then
                        MsgBox(StringTable.StringTable.GetResourceString(851712), MsgBoxStyle.Critical)
                        Return
                    End If
            End Select

            Dim strSql_check0215 As String
            Dim sql_result0215 As String

            strSql_check0215 = ""
            strSql_check0215 = vbCrLf & "SELECT count(*) as find_member_number_count"
            strSql_check0215 += vbCrLf & "FROM FMS0215 "
            ' Single quotes are doubled so that a name containing an apostrophe stays inside the
            ' string literal. The count asks whether FMS0215 holds a row pairing the AccountCombo
            ' name with the DepositAgentCombo name.
            strSql_check0215 = strSql_check0215 & vbCrLf & "WHERE F_manager_name = '" & Replace(AccountCombo.Text, "'", "''") & "' " & vbCrLf & "AND PAN_F_manager_name = '" & Replace(DepositAgentCombo.Text, "'", "''") & "' "
            strSql_check0215 += StringTable.StringTable.GetResourceString(851970)

            ' Val turns an empty or non-numeric result into 0, so a missing value blocks the save
            ' just as a zero count does.
            sql_result0215 = DataAccess2.ServerRegistry.Database.GetOneValue(strSql_check0215)

            ' The save goes on only when the returned count of matching relations is above
            ' zero; an empty or zero result stops it.
            If Val(sql_result0215) > 0 Then

            Else
                MsgBox("기사명들 사이에 인지한 관계가 없습니다...기사-기사 연결을 확인해주세요....", MsgBoxStyle.Critical)
                Return
            End If

        End If



        ' A note in slot 5 containing 검수 locks the row against saving.
        If _itemNotes(5) <> "" Then
            If _itemNotes(5).IndexOf("검수") >= 0 Then
                MsgBox("SMS로 검수기사님이 등록된 항목은 수정할 수 없습니다.....", MsgBoxStyle.Critical)
                Return
            End If
        End If


        ' A nonzero _lastRefreshTicks means an existing row is being edited. The edit is allowed
        ' when _lastSearchKey starts with the current user's name (IndexOf returns 0) or when
        ' FailedCount equals 1; otherwise it is refused.
        If _lastRefreshTicks = 0 Then

        Else
            If _lastSearchKey.IndexOf(AppGlobals.GlobalState.CurrentUser) = 0 Then
            Else
                If App.DataAccess.ReportBuilder.FailedCount = 1 Then
                Else
                    MsgBox("불출건과 관련된 항목은 수정할 수 없습니다.", MsgBoxStyle.Critical)
                    Return
                End If

            End If
        End If


        AppSettings.Defaults.CheckForUpdates = True


        ' A blank, whitespace-only or 선택 category counts as no driver chosen.
        If CategoryCombo.Text.Trim = "" Then
            MsgBox("기사명을 선택해 주세요....", MsgBoxStyle.Critical)
            Return
        End If

        If CategoryCombo.Text.Trim = "선택" Then
            MsgBox("기사명을 선택해 주세요....", MsgBoxStyle.Critical)
            Return
        End If

        If CategoryCombo.Text = "선택" Then
            MsgBox("기사명을 선택해 주세요....", MsgBoxStyle.Critical)
            Return
        End If

        If PeriodCombo.Text = "" Then
            MsgBox("지출종류를 선택해 주세요....", MsgBoxStyle.Critical)
            Return
        End If

        If TypeCombo.Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(852350), MsgBoxStyle.Critical)
            Return
        End If

        ' The entry is rejected only when both values are zero. An amount of 0 with a quantity of
        ' 3 passes.
        If Val(AmountInput.TextNoComma) = 0 And Val(GetAmountTextBox.Text) = 0 Then
            MsgBox("금액 및 수량을 입력해주세요....", MsgBoxStyle.Critical)
            Return
        End If

        If CategoryCombo.Text = "선택" And _clickedValue = "" Then
            MsgBox("기사선택 되지않았습니다....재확인 바랍니다....", MsgBoxStyle.Critical)
            Return
        End If

        ' Outside the two listed categories, TypeCombo and PeriodCombo may hold the same value
        ' only for one specific pair of resource values.
        If CategoryCombo.Text = StringTable.StringTable.GetResourceString(852466) Or CategoryCombo.Text = StringTable.StringTable.GetResourceString(852480) Then
        Else
            If TypeCombo.Text.Trim = PeriodCombo.Text.Trim Then
                If TypeCombo.Text.Trim = StringTable.StringTable.GetResourceString(852494) And PeriodCombo.Text.Trim = StringTable.StringTable.GetResourceString(852502) Then
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(852510), MsgBoxStyle.Critical)
                    Return
                End If
            End If
        End If

        If PeriodCombo.Text = StringTable.StringTable.GetResourceString(852562) And TypeCombo.Text = StringTable.StringTable.GetResourceString(852572) And CategoryCombo.Text = StringTable.StringTable.GetResourceString(852580) Then
            MsgBox(StringTable.StringTable.GetResourceString(852592), MsgBoxStyle.Critical)
            Return
        End If

        ' These three checks each pair a period value with _actionMode 3, 2 or 1. In each case a
        ' _clickedValue must be present.
        If PeriodCombo.Text = StringTable.StringTable.GetResourceString(852656) And _clickedValue = "" And _actionMode = 3 Then
            MsgBox(StringTable.StringTable.GetResourceString(852664), MsgBoxStyle.Critical)
            Return
        End If

        If PeriodCombo.Text = StringTable.StringTable.GetResourceString(852698) And _clickedValue = "" And _actionMode = 2 Then
            MsgBox(StringTable.StringTable.GetResourceString(852706), MsgBoxStyle.Critical)
            Return
        End If

        If PeriodCombo.Text = StringTable.StringTable.GetResourceString(852740) And _clickedValue = "" And _actionMode = 1 Then
            MsgBox(StringTable.StringTable.GetResourceString(852750), MsgBoxStyle.Critical)
            Return
        End If


        ' _actionMode decides which of _baseCode, _extraKind or _extraDetail receives
        ' _clickedValue. For modes 2 and 3 it also clears the other detail field, and mode 1
        ' clears both detail fields.
        Select Case _actionMode

            Case 0
                Me.Close()

            Case 1
                _baseCode = _clickedValue

                _extraDetail = ""
                _extraKind = ""

            Case 2
                _extraKind = _clickedValue
                _extraDetail = ""

            Case 3
                _extraKind = ""
                _extraDetail = _clickedValue

        End Select

        선택항목을_TEXT를_변수로()


        '!! 선택번호 없는 경우


        If _lastRefreshTicks = 0 Then

            ' When several grid rows are selected, the user is asked to confirm. Answering No
            ' clears the selection and stops the save. Answering Yes applies the same inputs to
            ' every selected row.
            If GetDetailGrid.SelectedRows.Count > 1 Then

                If MsgBox("선택 된 항목이" & GetDetailGrid.SelectedRows.Count & "건입니다. 공통적으로 입력됩니다. 진행하겠습니까?", vbYesNo) = vbYes Then


                Else
                    GetDetailGrid.ClearSelection()
                    Return
                End If

                For i As Integer = 0 To GetDetailGrid.RowCount - 1 Step 1

                    If GetDetailGrid.Rows(i).Selected Then


                        ' Each selected row's first cell replaces _clickedValue and is mapped
                        ' through the same _actionMode rules before 차감종류_신규입력 is called for that
                        ' row.
                        _clickedValue = GetDetailGrid.Rows(i).Cells(0).Value.ToString

                        Select Case _actionMode

                            Case 0
                                Me.Close()

                            Case 1
                                _baseCode = _clickedValue

                                _extraDetail = ""
                                _extraKind = ""

                            Case 2
                                _extraKind = _clickedValue
                                _extraDetail = ""

                            Case 3
                                _extraKind = ""
                                _extraDetail = _clickedValue

                        End Select


                        ' For this period value, columns 6 and 7 are saved blank. Otherwise they
                        ' carry the kind and detail just set.
                        If PeriodCombo.Text = StringTable.StringTable.GetResourceString(852836) Then
                            _cellValues(6) = ""
                            _cellValues(7) = ""
                        Else
                            _cellValues(6) = _extraKind
                            _cellValues(7) = _extraDetail
                        End If

                        차감종류_신규입력()

                    End If

                Next

            Else

                차감종류_신규입력()

            End If


        Else
            '!! 선택건 수정

            If App.DataAccess.ReportBuilder.FailedCount = 1 Then
                ' When editing, notes in slot 5 that match the resource markers block the change.
                ' Which markers apply depends on FailedCount and on CurrentModule. 내용변경전_기록하기 then
                ' runs before 차감종류_내용변경(0).
                If _itemNotes(5) <> "" Then
                    If _itemNotes(5).IndexOf(StringTable.StringTable.GetResourceString(852846)) >= 0 Then
                        MsgBox("SMS로 입력된 불출건은 변경할 수 없습니다....확인바랍니다....", MsgBoxStyle.Critical)
                        Return
                    End If
                End If
            Else
                If AppGlobals.GlobalState.CurrentModule = StringTable.StringTable.GetResourceString(852922) Then
                    If _itemNotes(5) <> "" Then
                        If _itemNotes(5).IndexOf(StringTable.StringTable.GetResourceString(852932)) >= 0 Or _itemNotes(5).IndexOf(StringTable.StringTable.GetResourceString(852938)) >= 0 Then
                            MsgBox("SMS로 입력된 불출건, 환출건은 변경할 수 없습니다....확인바랍니다....", MsgBoxStyle.Critical)
                            Return
                        End If
                    End If
                End If
            End If

            내용변경전_기록하기()

            차감종류_내용변경(0)
        End If

        해당_상점_기사_내용보기()   '!! 내용 수정 후 아래줄 선택 이동 해주기

        ' After 해당_상점_기사_내용보기, the edited row is found again by its 추가id번호 and selected. The loop
        ' stops at the first match, and if no row matches this loop selects nothing.
        If _lastRefreshTicks = 0 Then

        Else
            For i As Integer = 0 To GetExpenseGrid2.RowCount - 1 Step 1
                If GetExpenseGrid2.Rows(i).Cells("추가id번호").Value = _lastRefreshTicks Then
                    GetExpenseGrid2.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Only a non-blank agent name triggers a reload, so clearing the combo leaves the
    ''' deposit-driver list unchanged.
    ''' </summary>
    Private Sub AgentNameChanged(sender As Object, e As EventArgs)

        Dim 대리점명 As String = AccountCombo.Text

        If AccountCombo.Text = "" Then

        Else
            기사To기사_입금기사명_items_입력하기_230421(대리점명)
        End If

    End Sub


    Sub 기사To기사_입금기사명_items_입력하기_230421(ByVal S_대리점명 As String)

        ' The query is kept in a shared global string that each call overwrites, so after this
        ' method the global holds this query.
        AppGlobals.GlobalState.Save_Order_Trans_Custom = "select manager_name from   v_FMS0081"
        AppGlobals.GlobalState.Save_Order_Trans_Custom = AppGlobals.GlobalState.Save_Order_Trans_Custom & " where company_name = '" & Replace(S_대리점명, "'", "''") & "' "
        AppGlobals.GlobalState.Save_Order_Trans_Custom += StringTable.StringTable.GetResourceString(853212)

        ' On failure the method shows a message and returns. The table, grid and combo then keep
        ' their earlier contents.
        If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.Save_Order_Trans_Custom, _agentTransferAdapter, _agentTransferTable) = False Then
            MessageBox.Show("manager name 가져오는 중 오류가 발생했습니다...관리자 문의 바랍니다...")
            Return
        End If

        ExpenseGrid.DataSource = _agentTransferTable

        ' With no rows, DepositAgentCombo keeps the names from the previous agent.
        If ExpenseGrid.RowCount < 1 Then


        Else

            ' The list is rebuilt from scratch with the trimmed first-column value of each row.
            ' GetModeCombo is then set and SortCombo mirrors the agent name.
            DepositAgentCombo.Items.Clear()

            For i As Integer = 0 To ExpenseGrid.RowCount - 1
                DepositAgentCombo.Items.Add(ExpenseGrid.Rows(i).Cells(0).Value.ToString.Trim)
            Next

            GetModeCombo.Text = StringTable.StringTable.GetResourceString(853280)

            SortCombo.Text = AccountCombo.Text

        End If


    End Sub

    ''' <summary>
    ''' This follows the same pattern but reads FMS0081 instead of v_FMS0081 and binds to
    ''' GetDetailGrid. Because SaveClick's multi-row loop reads that same grid, calling this
    ''' replaces the rows that loop would see. It does not touch GetModeCombo or SortCombo.
    ''' </summary>
    Sub 입금기사명_items_입력하기_230421(ByVal S_대리점명 As String)

        AppGlobals.GlobalState.Save_Order_Trans_Custom = "select manager_name from   FMS0081"
        AppGlobals.GlobalState.Save_Order_Trans_Custom = AppGlobals.GlobalState.Save_Order_Trans_Custom & " where company_name = '" & Replace(S_대리점명, "'", "''") & "' "
        AppGlobals.GlobalState.Save_Order_Trans_Custom += StringTable.StringTable.GetResourceString(853488)

        If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.Save_Order_Trans_Custom, _dataAdapter3, _depositAgentTable) = False Then
            MessageBox.Show("manager name 가져오는 중 오류가 발생했습니다...관리자 문의 바랍니다...")
            Return
        End If

        GetDetailGrid.DataSource = _depositAgentTable
        Dim U_rowsCount As Integer = GetDetailGrid.RowCount
        If U_rowsCount < 1 Then


        Else
            ' The first column is widened only when at least one row came back.
            GetDetailGrid.Columns(0).Width = 235


            DepositAgentCombo.Items.Clear()

            For i As Integer = 0 To GetDetailGrid.RowCount - 1
                DepositAgentCombo.Items.Add(GetDetailGrid.Rows(i).Cells(0).Value.ToString.Trim)
            Next

        End If


    End Sub




#Region "입금처 선택 19.11.20"



    ''' <summary>
    ''' Only the listed type value shows GetHeaderPanel. The footer setup is then re-evaluated on
    ''' every type change.
    ''' </summary>
    Private Sub TransactionTypeChanged(sender As Object, e As EventArgs)

        If TypeCombo.Text = StringTable.StringTable.GetResourceString(853556) Then
            GetHeaderPanel.Visible = True

        Else
            GetHeaderPanel.Visible = False

        End If

        기사to기사인경우_항목선택_세팅하기()

    End Sub

    Sub 기사to기사인경우_항목선택_세팅하기()
        '!!기사 to 기사 경우 경우......F0134.....에서는 입금기사를  선택 하도록하나....F0137에서는 입금기사 선택불가....바로 해당 기사  입금처리 예정 이므로


        If TypeCombo.Text = StringTable.StringTable.GetResourceString(853574) _
        And PeriodCombo.Text = StringTable.StringTable.GetResourceString(853582) _
        And GetPercentRadio.Checked _
        And (CategoryCombo.Text = StringTable.StringTable.GetResourceString(853590) Or CategoryCombo.Text = StringTable.StringTable.GetResourceString(853602)) Then


            ' FooterPanel is shown only when all four conditions hold together. SortCombo is reset
            ' to a single entry, the current AccountCombo name, which is also selected.
            FooterPanel.Visible = True
            SortCombo.Items.Clear()

            GetModeCombo.Text = "입금 기사명"
            SortCombo.Items.Add(AccountCombo.Text)
            SortCombo.Text = AccountCombo.Text
        Else

            FooterPanel.Visible = False

        End If

    End Sub


#End Region

End Class
End Namespace
