' Finishes a background slip load by binding the loaded table to grids, optionally filtering rows
' into a second grid, filling the account grid, then colouring, grouping and sorting the slips
' before refreshing driver assignments, balance and the reload timer. It also loads the agency's
' or branch's shared firm names once into a label and a global popup title, and mirrors the
' one-touch-call and tentative-assignment settings in controls. It also reassigns drivers to every
' checked row in one batch. The methods share form fields such as _hasSearchText, _rowCount,
' _selectedRowIndex4 and _hasHighlightedRow. The load-completion handler must finish before the
' grids and global slip count are current.
Imports System.ComponentModel
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Filled by GetDatatable in the shared-branch lookup, which runs the same query again through
    ''' a reader afterwards.
    ''' </summary>
    Dim _resultTable2 As DataTable
    ''' <summary>
    ''' Reset to empty on the first lookup and, in branch mode only, set to the final label text and
    ''' copied to the global popup title.
    ''' </summary>
    Private rdFirmNames As String

    ''' <summary>
    ''' Runs when the background load ends. Layout of the account grid is suspended here and always
    ''' resumed near the end, and the reload timer is restarted only after this work, so a new load
    ''' does not start while this one is still being shown.
    ''' </summary>
    Private Sub OnDataLoadCompleted(sender As Object, e As RunWorkerCompletedEventArgs)

        ' With search text, the full table goes to the results grid and DealerGrid4 is unbound so
        ' matching rows can be copied into it by hand below; without it, DealerGrid4 is bound
        ' directly.
        If _hasSearchText Then

            GetResultsGrid().DataSource = DealerTable2
            GetDealerGrid4().DataSource = Nothing

        Else

            GetDealerGrid4().DataSource = DealerTable2
        End If


        ' From here on, a runtime error in any statement moves on to the next one, so ResumeLayout
        ' and the timer start below are still reached.
        On Error Resume Next
        GetAccountGrid().SuspendLayout()

        If _dataLoaded2 Then
            If _useDateRange Then
                If _hasSearchText Then
                    ' Sorting happens before copying, so the descending order carries into
                    ' DealerGrid4 and then into the account grid.
                    GetResultsGrid().Sort(GetResultsGrid().Columns(StringTable.StringTable.GetResourceString(702308)), System.ComponentModel.ListSortDirection.Descending)
                Else
                    GetDealerGrid4().Sort(GetDealerGrid4().Columns(StringTable.StringTable.GetResourceString(702320)), System.ComponentModel.ListSortDirection.Descending)
                End If

                If _hasSearchText Then

                    GetDealerGrid4().Rows.Clear()
                    ' _columnsBuilt makes the columns get copied by name from the results grid
                    ' only on the first filtered load; later loads keep them.
                    If _columnsBuilt Then
                    Else
                        GetDealerGrid4().Columns.Clear()
                        GetDealerGrid4().ColumnCount = GetResultsGrid().ColumnCount
                        _columnsBuilt = True
                        Dim I_Row As Integer
                        For I_Row = 0 To GetResultsGrid().ColumnCount - 1
                            GetDealerGrid4().Columns(I_Row).Name = GetResultsGrid().Columns(I_Row).Name
                        Next


                    End If
                    ' RowCount is first set to the source count as an upper bound and trimmed to
                    ' the matches afterwards; e.g. 50 source rows with 12 matches give 50, then
                    ' 12.
                    GetDealerGrid4().RowCount = GetResultsGrid().RowCount

                    Dim CONUTS As Integer
                    CONUTS = 0

                    Dim K_ROWS As Integer

                    For K_ROWS = 0 To GetResultsGrid().RowCount - 1
                        ' A row matches when its key cell, with one resource string removed,
                        ' equals _filterText exactly; matches are packed from row 0 in order via
                        ' CONUTS.
                        If GetResultsGrid().Rows(K_ROWS).Cells(StringTable.StringTable.GetResourceString(702332)).Value.ToString.Replace(StringTable.StringTable.GetResourceString(702342), "") = _filterText Then
                            Dim K_COLUMNS As Integer
                            For K_COLUMNS = 0 To GetResultsGrid().ColumnCount - 1
                                GetDealerGrid4().Rows(CONUTS).Cells(K_COLUMNS).Value = GetResultsGrid().Rows(K_ROWS).Cells(K_COLUMNS).Value
                            Next

                            CONUTS = CONUTS + 1
                        End If
                    Next

                    GetDealerGrid4().RowCount = CONUTS
                Else

                End If

                ' RowCount on the account grid is assigned only when it differs, so an unchanged
                ' count does not reset the grid's rows.
                Me._rowCount = GetDealerGrid4().RowCount
                If GetAccountGrid().RowCount = _rowCount Then
                Else
                    GetAccountGrid().RowCount = _rowCount
                End If

                DB자료_전체전표보기로옮기기20141118()

                Dim I_ROWS As Long = 0
                Dim SeeTime As Date
                ' One timestamp is taken for the whole pass, so every row is coloured against the
                ' same moment.
                SeeTime = CDate(ScriptTools.Helpers.FormatCurrentTimestamp())

                ' Cleared before the per-row colouring pass so a previous load's selected index
                ' and highlight flag do not carry over.
                Me._selectedRowIndex4 = 0
                _hasHighlightedRow = False
                For I_ROWS = 0 To Me._rowCount - 1
                    전표표시_선별색칠하기_2014_1128(I_ROWS, SeeTime)
                Next I_ROWS

                ' One-shot flag: the first load after a reload request scrolls to the top and
                ' drops the selection, then the flag is cleared.
                If _needsReload Then
                    _needsReload = False
                    If GetAccountGrid().RowCount > 0 Then
                        GetAccountGrid().FirstDisplayedScrollingRowIndex = 0
                        GetAccountGrid().ClearSelection()
                    End If
                Else

                End If
                전표_묶음콜_같이묶어놓기20241030()
                전표_변경_정렬하기20200824()

            Else
                ' Without a date range, only part of the slips is moved, the elapsed time is
                ' shown, and the selection is restored afterwards.
                DB자료_일부전표보기로옮기기20141118()
                전표표시_부분전표읽기경과시간표시하기()
                전표_묶음콜_같이묶어놓기20241030()
                전표_변경_정렬하기20200824()
                Me.부분전표읽기_전표표시하기1()
            End If

            ' Taken from the account grid after either path and published as the global slip
            ' count.
            Me._rowCount = GetAccountGrid().RowCount



            AppGlobals.GlobalState.SlipCount = Me._rowCount
            GetAccountGrid().Refresh()
            GetAccountGrid().Parent.Refresh()

        Else

        End If

        기사배정읽어오기()


        ' Assignments are re-read a second way only when the global change flag is set.
        If AppGlobals.GlobalState.DriverAssignmentChanged Then
            기사배정읽어오기_갱신_20210109()
        End If

        sms잔액읽어오기()

        ' Selection is kept when several rows are selected with a positive first key column;
        ' otherwise it is cleared if hidden rows are included or nothing was highlighted.
        If _hasMultipleSelection And _keyColumnIndexes(0) > 0 Then
        Else
            If _includeHidden Or Not _hasHighlightedRow Then
                GetAccountGrid().ClearSelection()
            Else
            End If
        End If

        GetAccountGrid().ResumeLayout()
        ' Restarting the timer last schedules the next reload only after this load is fully shown.
        GetReloadTimer().Start()
        If AppGlobals.GlobalState.GroupCallTimerEnabled Then

            Frm_0_0_설정_관제묶음콜_대기콜_설정하기.Start_Timer()
        End If

    End Sub

    ''' <summary>
    ''' Restores the account grid's selection after a partial load. j_Jun records whether the
    ''' selection is kept; when hidden rows are included it stays False, so ExpectedReceiptNo is
    ''' also reset to 0.
    ''' </summary>
    Public Sub 부분전표읽기_전표표시하기1()
        Dim j_Jun As Boolean = False

        If Me._includeHidden Then
            GetAccountGrid().ClearSelection()
        Else
            If _hasMultipleSelection And _keyColumnIndexes(0) > 0 Then
                j_Jun = True

            Else
                ' The current cell moves only when the stored row differs from the selected index,
                ' so an unchanged selection is not reset and its details are not resent.
                If Me._currentRow <> Me._selectedRowIndex4 Then
                    GetAccountGrid().ClearSelection()
                    GetAccountGrid().CurrentCell = GetAccountGrid().Rows(CInt(Me._selectedRowIndex4)).Cells(0)
                    선택전표내용접수내용자료전달하기20141112()
                    GetAccountGrid().Rows(CInt(Me._selectedRowIndex4)).Selected = True

                Else

                End If
                j_Jun = True
            End If

        End If
        If j_Jun Then
        Else
            Me.ExpectedReceiptNo = 0
            GetAccountGrid().ClearSelection()
        End If


    End Sub
    ''' <summary>
    ''' Guarded by _branchLoaded, so it runs once; the flag is set before the mode checks, so a form
    ''' in neither agency nor branch mode returns early and never retries.
    ''' </summary>
    Public Sub 공유지사읽어오기()

        Dim Str_Query As String = ""
        Dim RD As SqlDataReader = Nothing
        Dim Conn As SqlConnection = New SqlConnection

        If _branchLoaded Then
        Else
            _branchLoaded = True
            rdFirmNames = ""


            If AppGlobals.GlobalState.IsAgencyMode Then
                Str_Query = StringTable.StringTable.GetResourceString(702348)
                Str_Query = Str_Query & StringTable.StringTable.GetResourceString(702418) & AppGlobals.GlobalState.AgencyCode & StringTable.StringTable.GetResourceString(702460)
                Str_Query = Str_Query & StringTable.StringTable.GetResourceString(702504) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(702544)
                Str_Query &= StringTable.StringTable.GetResourceString(702554)

                ' GetDatatable serves as a first check of the query; on failure the query text is
                ' logged and no reader is opened.
                If Not DataAccess2.ServerRegistry.Database.GetDatatable(Str_Query, _dataAdapter, _resultTable2) Then
                    App.Configuration.RecordLoader.InsertLogEntry(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.branchName, StringTable.StringTable.GetResourceString(702600) & Str_Query)
                Else
                    Dim ErrornamChk As String
                    ErrornamChk = ""

                    Try
                        Dim Rd1 As String
                        DataAccess2.ServerRegistry.Database.GetReader(Conn, Str_Query, RD)

                        Do While RD.Read
                            Rd1 = CStr(RD(StringTable.StringTable.GetResourceString(702608)))

                            ' Each name is followed by a separator, so two names give name,
                            ' separator, name, separator.
                            ErrornamChk = ErrornamChk & Rd1 & StringTable.StringTable.GetResourceString(702626)
                        Loop
                        ' With no names, the label shows the agency code when NameDisplayMode is 1
                        ' and is blank otherwise.
                        If ErrornamChk = "" Then
                            If AppGlobals.GlobalState.NameDisplayMode = 1 Then
                                GetDateLabel3().Text = AppGlobals.GlobalState.AgencyCode
                            Else

                                GetDateLabel3().Text = ""
                            End If
                        Else
                            If AppGlobals.GlobalState.NameDisplayMode = 1 Then
                                GetDateLabel3().Text = AppGlobals.GlobalState.AgencyCode & StringTable.StringTable.GetResourceString(702636) & ErrornamChk
                            Else

                                GetDateLabel3().Text = ErrornamChk
                            End If
                        End If

                        DataAccess2.ServerRegistry.Database.CloseReader(Conn, RD)
                    Catch ex As Exception
                        ' The reader is closed on both the success and the error path before
                        ' logging.
                        DataAccess2.ServerRegistry.Database.CloseReader(Conn, RD)
                        Dim Ex_Names As String = StringTable.StringTable.GetResourceString(702646)
                        Dim Ex_Title As String = StringTable.StringTable.GetResourceString(702662)
                        Dim Str_Name As String = AppGlobals.GlobalState.DatabaseName
                        Dim Error_Str As String = StringTable.StringTable.GetResourceString(702682)
                        Dim nXX As Long = 0
                        Dim nUpdate As String = StringTable.StringTable.GetResourceString(702698)
                        App.Configuration.RecordLoader.InsertLogEntry(Ex_Names, Ex_Title, Str_Name, Error_Str, nXX, nUpdate)
                    End Try

                End If
            Else
                If Not AppGlobals.GlobalState.IsBranchMode Then
                    Exit Sub
                End If
                ' BranchQueryType 1 picks one query form and any other value the other; both
                ' include the database name.
                Str_Query = StringTable.StringTable.GetResourceString(702714)
                If AppGlobals.GlobalState.BranchQueryType = 1 Then
                    Str_Query = Str_Query & StringTable.StringTable.GetResourceString(702788) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(702832)
                    Str_Query &= StringTable.StringTable.GetResourceString(702876)
                Else
                    Str_Query = Str_Query & StringTable.StringTable.GetResourceString(702922) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(702966)
                    Str_Query &= StringTable.StringTable.GetResourceString(703010)
                End If

                If Not DataAccess2.ServerRegistry.Database.GetDatatable(Str_Query, _dataAdapter, _resultTable2) Then
                    App.Configuration.RecordLoader.InsertLogEntry(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.branchName, StringTable.StringTable.GetResourceString(703056) & Str_Query)
                Else
                    Dim FirmNameList As String
                    FirmNameList = ""

                    Try
                        Dim Rd1 As String
                        Dim RowNo As Integer
                        DataAccess2.ServerRegistry.Database.GetReader(Conn, Str_Query, RD)
                        RowNo = 0
                        ' Outside a shared branch, the own database name takes row 0 of the
                        ' customer grid. Firms are appended only when Priority is 1, e.g. three
                        ' firms give four rows.
                        If Not AppGlobals.GlobalState.IsSharedBranch Then
                            RowNo = 1
                            GetCustomerGrid().RowCount = RowNo
                            GetCustomerGrid().Rows(RowNo - 1).Cells(0).Value = AppGlobals.GlobalState.DatabaseName
                        End If

                        Do While RD.Read
                            Rd1 = CStr(RD(StringTable.StringTable.GetResourceString(703064)))
                            If App.DataAccess.ReportBuilder.Priority = 1 And Not AppGlobals.GlobalState.IsSharedBranch Then
                                RowNo = RowNo + 1
                                GetCustomerGrid().RowCount = RowNo
                                GetCustomerGrid().Rows(RowNo - 1).Cells(0).Value = Rd1
                            Else
                            End If

                            FirmNameList = FirmNameList & Rd1 & StringTable.StringTable.GetResourceString(703088)
                        Loop
                        If FirmNameList = "" Then
                            If AppGlobals.GlobalState.NameDisplayMode = 1 Then
                                GetDateLabel3().Text = AppGlobals.GlobalState.DatabaseName
                            Else

                                GetDateLabel3().Text = ""
                            End If
                        Else
                            If AppGlobals.GlobalState.NameDisplayMode = 1 Then
                                GetDateLabel3().Text = AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(703098) & FirmNameList
                            Else

                                GetDateLabel3().Text = FirmNameList
                            End If
                        End If
                        ' Only the branch path stores the label text and publishes it as the popup
                        ' title.
                        rdFirmNames = GetDateLabel3().Text

                        AppGlobals.GlobalState.PopupTitle = rdFirmNames

                        DataAccess2.ServerRegistry.Database.CloseReader(Conn, RD)
                    Catch ex As Exception
                        DataAccess2.ServerRegistry.Database.CloseReader(Conn, RD)
                        Dim Ex_Names As String = StringTable.StringTable.GetResourceString(703108)
                        Dim Ex_Title As String = StringTable.StringTable.GetResourceString(703124)
                        Dim Str_Name As String = AppGlobals.GlobalState.DatabaseName
                        Dim Error_Str As String = StringTable.StringTable.GetResourceString(703144)
                        Dim nXX As Long = 0
                        Dim nUpdate As String = StringTable.StringTable.GetResourceString(703160)
                        App.Configuration.RecordLoader.InsertLogEntry(Ex_Names, Ex_Title, Str_Name, Error_Str, nXX, nUpdate)
                    End Try

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' States 0 and 1 leave the checkbox enabled and 10 and 11 disable it. The last digit (0 or 1)
    ''' sets its checked state, and any other value leaves it unchanged.
    ''' </summary>
    Public Sub 원터치콜_표시하기_20240716()
        Select Case AppGlobals.GlobalState.OneTouchCallState


            Case 0
                GetAutoCheckBox().Enabled = True
                GetAutoCheckBox().Checked = False


            Case 1
                GetAutoCheckBox().Enabled = True
                GetAutoCheckBox().Checked = True

            Case 10
                GetAutoCheckBox().Enabled = False
                GetAutoCheckBox().Checked = False

            Case 11
                GetAutoCheckBox().Enabled = False
                GetAutoCheckBox().Checked = True

        End Select
    End Sub

    Public Sub 가배정표시_20240716()
        Dim xxxGa As Integer = 0
        Dim jj As Boolean = False
        ' Values of 1000 and above also carry a disabled flag. For example, 1005 shows 5, disables
        ' the panel and checks the box, while 5 shows 5 and enables the panel.
        If AppGlobals.GlobalState.TentativeAssignCount > 999 Then

            xxxGa = AppGlobals.GlobalState.TentativeAssignCount - 1000
            jj = False
            GetToolbarPanel4().Enabled = False
            GetActiveCheckBox12().Checked = True
        Else

            xxxGa = AppGlobals.GlobalState.TentativeAssignCount
            jj = True
            GetToolbarPanel4().Enabled = True
            GetActiveCheckBox12().Checked = False
        End If

        ' Both text boxes get the same count, converted implicitly to text.
        CType(GetTentativeAssignTimeInput(), TextBox).Text = xxxGa
        CType(GetAmountInput(), TextBox).Text = xxxGa

    End Sub
    Private Sub NoOpHandlerOne2(sender As Object, e As EventArgs)

    End Sub
    Private Sub NoOpHandlerTwo(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Marks all nine labels light green; the batch driver change treats any non-white label as
    ''' selected.
    ''' </summary>
    Private Sub HighlightStateLabels(sender As Object, e As EventArgs)

        Dim iX As Integer
        For iX = 0 To 8
            _labelItems(iX).BackColor = Color.FromArgb(192, 255, 192)
        Next

    End Sub
    ''' <summary>
    ''' Returns all nine labels to white, which the batch change reads as nothing selected.
    ''' </summary>
    Private Sub ResetStateLabels(sender As Object, e As EventArgs)
        Dim iX As Integer
        For iX = 0 To 8
            _labelItems(iX).BackColor = Color.White
        Next
    End Sub
    ''' <summary>
    ''' Needs a non-empty results grid, at least two checked rows and at least one non-white label.
    ''' Each check shows a message and returns before any change. Then it changes each checked row,
    ''' resets the labels and reloads driver data.
    ''' </summary>
    Private Sub AssignDriverToSelected(sender As Object, e As EventArgs)
        Dim Change_4X As Integer = 0
        Dim i_ROWS As Integer
        Dim Linex_1 As String = ""
        Dim rdGM_NO As Long

        Dim k_ROW As Integer
        Dim L_Total As Integer

        If GetGridResults().RowCount > 0 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(703176), vbCritical)
            GetMainTabControl().SelectedIndex = 0
            Exit Sub
        End If

        ' Counting stops as soon as a second checked row is found, since only "at least two"
        ' matters.
        For i_ROWS = 0 To GetGridResults().RowCount - 1
            If GetGridResults().Rows(i_ROWS).Cells(0).Value = True Then
                Change_4X = Change_4X + 1
            End If
            If Change_4X > 1 Then
                Exit For
            End If
        Next i_ROWS
        If Change_4X < 2 Then
            MsgBox(StringTable.StringTable.GetResourceString(703208), vbCritical)
            GetMainTabControl().SelectedIndex = 0
            Exit Sub
        End If

        Change_4X = 0

        For i_ROWS = 0 To 8
            If _labelItems(i_ROWS).BackColor = Color.White Then
            Else
                Change_4X = Change_4X + 1

            End If
        Next i_ROWS
        If Change_4X = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(703298), vbCritical)
            Exit Sub
        End If


        For k_ROW = 0 To GetGridResults().RowCount - 1
            If GetGridResults().Rows(k_ROW).Cells(StringTable.StringTable.GetResourceString(703382)).Value = True Then


                Linex_1 = GetGridResults().Rows(k_ROW).Cells(StringTable.StringTable.GetResourceString(703396)).Value.ToString.Trim
                ' Val parses leading digits only, so "123abc" gives 123 and an empty cell gives 0.
                rdGM_NO = Val(GetGridResults().Rows(k_ROW).Cells(StringTable.StringTable.GetResourceString(703404)).Value.ToString)
                기사_일괄변경_선택_기사변경하기(Linex_1, rdGM_NO)

            End If
        Next k_ROW


        For L_Total = 0 To 8
            _labelItems(L_Total).BackColor = Color.White
        Next L_Total

        ' After all rows are changed, the labels are cleared, the message is shown, driver data is
        ' reloaded and the first tab is selected.
        MsgBox(StringTable.StringTable.GetResourceString(703414), vbCritical)
        기사_기본자료읽기()
        GetMainTabControl().SelectedIndex = 0

    End Sub
End Class
End Namespace
