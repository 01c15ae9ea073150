' Loads member store rows into this form's grids and seeds its surcharge controls from the first
' loaded row, then writes per-store surcharge settings back as UPDATE statements. 상점자료읽기 reads
' t_MemberSangse when MethodType is 3 and t_Member otherwise, and binds the result to a different
' grid in each mode. Each apply handler asks for confirmation and builds a "column=value" SET
' fragment from a check box or the up-down values. It then hands that fragment to 할증3_개별그룹설정_저장하기,
' which updates every selected totals-grid row by its trimmed 상호, exports, reloads through 상점자료읽기
' and clears HasPendingChanges. The selection handlers mark totals-grid rows and show one selected
' store's data.
Imports System.Data.SqlClient
Namespace ZENNENO
Partial Public Class frm__0_설정_방식_할증설정하기
    Inherits Form

    ''' <summary>
    ''' Prefix for the memNumberOnly LIKE filter in 상점자료읽기; single quotes are doubled before it is
    ''' concatenated into the SQL.
    ''' </summary>
    Dim s입력조건 As String

    ''' <summary>
    ''' Latch used by OnValueChanged: the first call sets it, and later calls return at once while
    ''' it stays True.
    ''' </summary>
    Dim Check_할증3_flag As Boolean


    Sub 상점자료읽기()
        ' Any exception in a later statement is swallowed and execution resumes at the next one.
        ' Examples are converting a DBNull cell or giving an up-down a Value outside its
        ' Minimum/Maximum, and either can leave a control holding its earlier value.
        On Error Resume Next
        Dim n일반상점건수 As Integer
        Dim SQLstr As String = ""

        If MethodType = 3 Then
            SQLstr = "select * from t_MemberSangse "
        Else
            SQLstr = "select * from t_Member"
        End If

        ' Keeps non-deleted rows, drops a fixed list of memCode values and requires the number
        ' prefix; every condition ends in AND, so the LIKE clause has to stay last before ORDER
        ' BY.
        SQLstr = SQLstr & " where "
        SQLstr = SQLstr & "(memDeleteFlag = '0') AND "
        SQLstr = SQLstr & "(memCode <> '000016') AND "
        SQLstr = SQLstr & "(memCode <> '000015') AND "
        SQLstr = SQLstr & "(memCode <> '000002') AND "
        SQLstr = SQLstr & "(memCode <> '000003') AND "
        SQLstr = SQLstr & "(memCode <> '000004') AND "

        SQLstr = SQLstr & "(memCode <> '000036') AND "

        SQLstr = SQLstr & "(memCode <> '000005') AND "
        SQLstr = SQLstr & "(memCode <> '000006') AND "
        SQLstr = SQLstr & ""

        SQLstr = SQLstr & "(memNumberOnly like '" & Replace(s입력조건, "'", "''") & "%') "

        ' Ordering by memNumberOnly makes row 0 the lowest matching number, and row 0 is the row
        ' later used to seed the controls.
        SQLstr = SQLstr & "order by memNumberOnly"

        If MethodType = 3 Then
            ' GetDatatable returns False on failure; the "[1]" or "[2]" suffix tells which table
            ' failed, and the method exits before any grid is rebound.
            If DataAccess2.ServerRegistry.Server01.GetDatatable(SQLstr, GroupAdapter, GroupTable) = False Then
                MessageBox.Show("상점 자료 읽기 에러" & vbCr & "[1]")
                Exit Sub
            End If
        Else
            If DataAccess2.ServerRegistry.Server01.GetDatatable(SQLstr, ItemAdapter, ItemTable) = False Then
                MessageBox.Show("상점 자료 읽기 에러" & vbCr & "[2]")
                Exit Sub
            End If
        End If

        Select Case MethodType
            Case 3
                Me.GetShopDataGrid().DataSource = GroupTable
                n일반상점건수 = Me.GetShopDataGrid().RowCount

                ' An empty result leaves the grid bound but skips the seeding below, which reads
                ' Rows(0).
                If n일반상점건수 < 1 Then Exit Sub

                Me.GetStoreSearchBox().Text = ""
                Call 상점원본_복사하기()

                Me.GetMaxInput().Text = ""
                Me.GetOffsetInput().Text = ""
                Me.GetBaseInput().Text = ""

                ' The up-downs are seeded from row 0 of the totals grid, read after 상점원본_복사하기 has
                ' run.
                Me.GetRateUpDown().Value = CType(Me.GetTotalsGrid().Rows(0).Cells("순발할증").Value, Decimal)
                Me.GetAmountUpDown().Value = CType(Me.GetTotalsGrid().Rows(0).Cells("유류할증").Value, Decimal)

                Me.GetLimitUpDown().Value = CType(Me.GetTotalsGrid().Rows(0).Cells("지방할증").Value, Decimal)

                Me.GetStepUpDown().Value = CType(Me.GetTotalsGrid().Rows(0).Cells("이지콜계산기").Value, Decimal)

                ' The Integer copies decide the check boxes. CType to Integer rounds, so a 유류할증
                ' value of 2 checks the active box, while 0.4 rounds to 0 and unchecks it.
                Surcharge1Value = CType(Me.GetTotalsGrid().Rows(0).Cells("순발할증").Value, Integer)
                Surcharge2Value = CType(Me.GetTotalsGrid().Rows(0).Cells("유류할증").Value, Integer)
                Surcharge3Value = CType(Me.GetTotalsGrid().Rows(0).Cells("지방할증").Value, Integer)

                If Surcharge1Value > 0 Then
                    Me.GetSurchargeCheckBox().Checked = True
                Else
                    Me.GetSurchargeCheckBox().Checked = False
                End If

                If Surcharge2Value > 0 Then
                    Me.GetActiveCheckBox().Checked = True
                Else
                    Me.GetActiveCheckBox().Checked = False
                End If

                If Surcharge3Value > 0 Then
                    Me.GetEnableCheckBox3().Checked = True
                Else
                    Me.GetEnableCheckBox3().Checked = False
                End If

                Call 변경표시하기_개별할증적용_20160728()

                Me.GetTotalsGrid().ClearSelection()

            ' MethodType 1 binds the surcharge grid and hides columns 1 to 10. The layout and
            ' ClearSelection happen before the empty check, so an empty result still gets them.
            Case 1
                Me.GetSurchargeGrid().DataSource = ItemTable
                n일반상점건수 = Me.GetSurchargeGrid().RowCount


                If MethodType = 1 Then
                    Me.GetSurchargeGrid().Columns(1).Visible = False
                    Me.GetSurchargeGrid().Columns(2).Visible = False
                    Me.GetSurchargeGrid().Columns(3).Visible = False
                    Me.GetSurchargeGrid().Columns(4).Visible = False
                    Me.GetSurchargeGrid().Columns(5).Visible = False

                    Me.GetSurchargeGrid().Columns(6).Visible = False
                    Me.GetSurchargeGrid().Columns(7).Visible = False
                    Me.GetSurchargeGrid().Columns(8).Visible = False

                    Me.GetSurchargeGrid().Columns(9).Visible = False
                    Me.GetSurchargeGrid().Columns(10).Visible = False
                End If

                Me.GetSurchargeGrid().Columns(0).Width = 300

                Me.GetSurchargeGrid().ClearSelection()

                If n일반상점건수 < 1 Then Exit Sub

                Me.GetLimitInput().Text = ""
                Me.GetAmountInput().Text = ""
                Me.GetRateInput().Text = ""

                ' As in case 3, the up-downs take the row-0 values and the Integer copies drive
                ' the three check boxes with the same "> 0" rule.
                Me.GetNumericUpDown9().Value = CType(Me.GetSurchargeGrid().Rows(0).Cells("순발할증").Value, Decimal)
                Me.GetNumericUpDown7().Value = CType(Me.GetSurchargeGrid().Rows(0).Cells("유류할증").Value, Decimal)
                Me.GetNumericUpDown8().Value = CType(Me.GetSurchargeGrid().Rows(0).Cells("지방할증").Value, Decimal)
                Me.GetNumericUpDown6().Value = CType(Me.GetSurchargeGrid().Rows(0).Cells("").Value, Decimal)

                Surcharge1Value = CType(Me.GetSurchargeGrid().Rows(0).Cells("순발할증").Value, Integer)
                Surcharge2Value = CType(Me.GetSurchargeGrid().Rows(0).Cells("유류할증").Value, Integer)
                Surcharge3Value = CType(Me.GetSurchargeGrid().Rows(0).Cells("지방할증").Value, Integer)

                If Surcharge1Value > 0 Then
                    Me.GetDefaultCheckBox().Checked = True
                Else
                    Me.GetDefaultCheckBox().Checked = False
                End If

                If Surcharge2Value > 0 Then
                    Me.GetCheckBox3().Checked = True
                Else
                    Me.GetCheckBox3().Checked = False
                End If

                If Surcharge3Value > 0 Then
                    Me.GetEnableCheckBox2().Checked = True
                Else
                    Me.GetEnableCheckBox2().Checked = False
                End If

                Call 변경표시하기()

            ' Every other MethodType builds two unbound grids with the same row count as the store
            ' list. Column 1 receives the store name or the number, and column 0 receives a
            ' checked flag.
            Case Else
                Me.GetStoreListGrid().DataSource = ItemTable
                n일반상점건수 = Me.GetStoreListGrid().RowCount

                Dim SR, ER As Integer
                ER = Me.GetStoreListGrid().RowCount

                Me.GetDetailGrid().RowCount = ER
                Me.GetSurchargeGrid2().RowCount = ER


                Dim Temp1 As String
                Dim Temp2 As String

                For SR = 0 To ER - 1
                    Temp1 = Me.GetStoreListGrid().Rows(SR).Cells("상호").Value.ToString
                    Temp2 = Me.GetStoreListGrid().Rows(SR).Cells("memNumberOnly").Value.ToString


                    Me.GetSurchargeGrid2().Rows(SR).Cells(1).Value = Temp2
                    Me.GetDetailGrid().Rows(SR).Cells(1).Value = Temp1

                    ' For MethodType 0 every row gets the same flag from
                    ' AppSession.CommissionState, where a nonzero value means checked. For
                    ' MethodType 2 the flag comes from the row's own column, and any other mode
                    ' leaves column 0 untouched.
                    If MethodType = 0 Then
                        If AppSession.CommissionState.PeriodDays = 0 Then
                            Me.GetDetailGrid().Rows(SR).Cells(0).Value = False
                        Else
                            Me.GetDetailGrid().Rows(SR).Cells(0).Value = True
                        End If
                    Else
                        If MethodType = 2 Then
                            If Me.GetStoreListGrid().Rows(SR).Cells("특판상점더블클릭광고반영").Value = 0 Then
                                Me.GetDetailGrid().Rows(SR).Cells(0).Value = False
                            Else
                                Me.GetDetailGrid().Rows(SR).Cells(0).Value = True
                            End If
                        End If
                    End If

                    If MethodType = 0 Then
                        If AppSession.CommissionState.SalesVolume = 0 Then
                            Me.GetSurchargeGrid2().Rows(SR).Cells(0).Value = False
                        Else
                            Me.GetSurchargeGrid2().Rows(SR).Cells(0).Value = True
                        End If
                    Else
                        If MethodType = 2 Then
                            If Me.GetStoreListGrid().Rows(SR).Cells("Flag_할증합산").Value = 0 Then
                                Me.GetSurchargeGrid2().Rows(SR).Cells(0).Value = False
                            Else
                                Me.GetSurchargeGrid2().Rows(SR).Cells(0).Value = True
                            End If
                        End If
                    End If

                Next SR
        End Select
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then only resets the three inputs to "0" (the Integer 0 converts
    ''' implicitly to text), unchecks the three boxes and deselects every totals-grid row; nothing
    ''' is written to the database here.
    ''' </summary>
    Private Sub OnClearRatesClicked(sender As System.Object, e As System.EventArgs)

        Dim Flag_변경 As Boolean
        Flag_변경 = MsgBox("전체 상점의 설정을 취소할가요?", vbYesNo) = vbYes

        If Flag_변경 Then


            Me.GetOffsetInput().Text = 0
            Me.GetMaxInput().Text = 0
            Me.GetBaseInput().Text = 0

            Me.GetEnableCheckBox3().Checked = False
            Me.GetActiveCheckBox().Checked = False
            Me.GetSurchargeCheckBox().Checked = False
        Else
            Exit Sub
        End If

        Flag_변경 = Me.GetTotalsGrid().RowCount > 0

        If Flag_변경 Then
        Else
            Exit Sub
        End If

        For SR As Integer = 0 To Me.GetTotalsGrid().RowCount - 1
            Me.GetTotalsGrid().Rows(SR).Selected = False
        Next

    End Sub

    ''' <summary>
    ''' Logs the request through InsertLogEntry, then runs "Update t_Setting4010 set &lt;S변경내용&gt;"
    ''' for the row whose setting keys and 할증상점명 match. Only the store name is quote-escaped; S변경내용
    ''' goes in verbatim, so callers must pass a ready SET fragment such as "방식.할증3.순발1=1".
    ''' </summary>
    Sub 상점_개별할증방식_변경하기_20160728(S변경내용 As String, S_상점명 As String)

        Dim SS, S_입력, PM, S_SQL As String
        Dim SR, SL As Integer
        Dim RC As String

        Dim FL_OK As Long = False

        SS = "셋팅000"
        PM = "방식.할증"
        S_입력 = S_상점명
        S_SQL = "Select * From t_Setting4010 " _
                & "Where 설정 = '셋팅000' " _
                & "AND 파라.할증방식.방식 = '방식.할증'"
        RC = ""

        Call App.Configuration.RecordLoader.InsertLogEntry(SS, PM, S_입력, S_SQL, FL_OK, RC)

        SR = 0
        SL = 0

        S_SQL = ""
        ' The statement is built in the shared AppGlobals.GlobalState.SqlText, so the next caller
        ' that builds SQL there overwrites it.
        AppGlobals.GlobalState.SqlText = "Update t_Setting4010 set "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & S변경내용

        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " Where 설정 = '" & Replace(SS, "'", "''") & "' And 파라.할증방식.방식 = '방식.할증' And 파라.할증방식.할증상점명 = '" & Replace(S_상점명, "'", "''") & "'"

        ' A -1 result from ExecuteSQL is treated as failure. The message is shown but nothing is
        ' rolled back, and the caller's loop goes on with the next selected row.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) = -1 Then
            MsgBox("개별할증방식 갱신 저장시 에러", MsgBoxStyle.Critical)
        End If


    End Sub

    Private Sub OnGridCellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub OnValueChanged(sender As System.Object, e As System.EventArgs)
        If Check_할증3_flag Then Exit Sub
        Check_할증3_flag = True
    End Sub

    ''' <summary>
    ''' No runs 할증합산방식_선택_취소check하기 and stops; Yes writes 순발1 as 1 or 0, following the check box, to
    ''' every selected row and then refreshes the display.
    ''' </summary>
    Private Sub OnApplyRate1Click(sender As System.Object, e As System.EventArgs)
        Dim SQLstr As String
        Dim FL_change As Boolean
        FL_change = MsgBox("할증합산방식 규칙 적용 중지", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
        If Not (FL_change) Then
            Call 할증합산방식_선택_취소check하기()
            Exit Sub
        End If

        SQLstr = ""
        If Me.GetSurchargeCheckBox().Checked Then
            SQLstr = "방식.할증3.순발1=1"
        Else
            SQLstr = "방식.할증3.순발1=0"
        End If

        Call Me.할증3_개별그룹설정_저장하기(SQLstr)
        Call 변경표시하기_개별할증적용_20160728()

    End Sub

    ''' <summary>
    ''' Sends one logged UPDATE per selected totals-grid row, then runs one export stamped with the
    ''' server time, then reloads. With three rows selected, that gives three log-and-update pairs
    ''' followed by a single export. The selection has to be read before 상점자료읽기, because the reload
    ''' rebinds the grid.
    ''' </summary>
    Sub 할증3_개별그룹설정_저장하기(s변경내용)
        Dim SQLstr As String
        Dim 할증상점명 As String
        For SR As Integer = 0 To Me.GetTotalsGrid().RowCount - 1
            If Me.GetTotalsGrid().Rows(SR).Selected Then
                할증상점명 = Me.GetTotalsGrid().Rows(SR).Cells("상호").Value.ToString.Trim
                Call 상점_개별할증방식_변경하기_20160728(s변경내용, 할증상점명)
            End If
        Next

        SQLstr = DataAccess2.ServerRegistry.Server01.GetSqlDateTime()

        Call App.Configuration.RecordLoader.ExportAllRows(SQLstr)
        Call 상점자료읽기()
        HasPendingChanges = False
    End Sub

    ''' <summary>
    ''' Same flow as OnApplyRate1Click, but writes 지역6 from EnableCheckBox3.
    ''' </summary>
    Private Sub OnApplyRate2Click(sender As System.Object, e As System.EventArgs)
        Dim SQLstr As String
        Dim FL_change As Boolean

        FL_change = MsgBox("할증합산방식 규칙 적용 중지", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
        If Not (FL_change) Then
            Call 할증합산방식_선택_취소check하기()
            Exit Sub
        End If

        SQLstr = ""
        If Me.GetEnableCheckBox3().Checked Then
            SQLstr = "방식.할증3.지역6=1"
        Else
            SQLstr = "방식.할증3.지역6=0"
        End If

        Call Me.할증3_개별그룹설정_저장하기(SQLstr)
        Call 변경표시하기_개별할증적용_20160728()

    End Sub

    Private Sub OnUnusedEvent(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub OnApplyRate3Click(sender As System.Object, e As System.EventArgs)
        Dim SQLstr As String
        Dim FL_change As Boolean

        FL_change = MsgBox("", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
        If Not (FL_change) Then
            Call 할증합산방식_선택_취소check하기()
            Exit Sub
        End If

        SQLstr = ""
        If Me.GetActiveCheckBox().Checked Then
            SQLstr = ""
        Else
            SQLstr = ""
        End If

        Call Me.할증3_개별그룹설정_저장하기(SQLstr)
        Call 변경표시하기_개별할증적용_20160728()

    End Sub

    ''' <summary>
    ''' Needs at least one selected row. It locks the four up-downs, swaps the edit and save
    ''' buttons, and builds four comma-separated assignments. Values 10, 5, 3 and 1 give "
    ''' 방식.할증3.순발2 = 10, 방식.할증3.지역2 = 5, 방식.할증3.순발3 = 3, 방식.할증3.계산기 = 1", with no trailing comma
    ''' before the WHERE clause.
    ''' </summary>
    Private Sub OnSaveSelectedRates(sender As System.Object, e As System.EventArgs)

        If Me.GetTotalsGrid().SelectedRows.Count < 1 Then Exit Sub

        Me.GetLimitUpDown().Enabled = False
        Me.GetStepUpDown().Enabled = False
        Me.GetRateUpDown().Enabled = False
        Me.GetAmountUpDown().Enabled = False

        Me.GetEditRatesButton().Visible = True
        Me.GetSaveButton2().Visible = False

        Dim S_할증합산 As String = ""
        Dim n순발2, n지역2, n순발3, n계산기 As Integer

        n순발2 = Val(Me.GetRateUpDown().Value)
        n지역2 = Val(Me.GetAmountUpDown().Value)
        n순발3 = Val(Me.GetLimitUpDown().Value)
        n계산기 = Val(Me.GetStepUpDown().Value)

        S_할증합산 = S_할증합산 & " 방식.할증3.순발2 = " & CType(n순발2, String) & ","

        S_할증합산 = S_할증합산 & " 방식.할증3.지역2 = " & CType(n지역2, String) & ","

        S_할증합산 = S_할증합산 & " 방식.할증3.순발3 = " & CType(n순발3, String) & ","

        S_할증합산 = S_할증합산 & " 방식.할증3.계산기 = " & CType(n계산기, String) & ""


        Call 할증3_개별그룹설정_저장하기(S_할증합산)

        Call 변경표시하기()

    End Sub

    ''' <summary>
    ''' Clicks on headers (negative row or column index) are ignored; any cell click shows that
    ''' row's stored values.
    ''' </summary>
    Private Sub OnCellMouseClickShowStore(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        Dim SR As Integer
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex < 0 Then Exit Sub

        SR = e.RowIndex

        Call 해당상점_할증합산_읽어표시하기(SR)

    End Sub

    ''' <summary>
    ''' The two special combo texts select or deselect all rows. Any other text adds rows whose
    ''' trimmed 상호 matches it exactly, without clearing rows selected earlier.
    ''' </summary>
    Private Sub OnSearchSelectRows(sender As System.Object, e As System.EventArgs)
        Dim S찾는내용 As String
        Dim SR As Integer


        If Me.GetStoreSelectComboBox().Text = "" Then Exit Sub
        If Me.GetStoreSelectComboBox().Text = "#+전체선택" Then
            For SR = 0 To Me.GetTotalsGrid().RowCount - 1
                Me.GetTotalsGrid().Rows(SR).Selected = True
            Next
        End If

        If Me.GetStoreSelectComboBox().Text = "#-전체선택해제" Then
            For SR = 0 To Me.GetTotalsGrid().RowCount - 1
                Me.GetTotalsGrid().Rows(SR).Selected = False
            Next
        End If

        S찾는내용 = Me.GetStoreSelectComboBox().Text.Trim

        For SR = 0 To Me.GetTotalsGrid().RowCount - 1
            If Me.GetTotalsGrid().Rows(SR).Cells("상호").Value.ToString.Trim = S찾는내용 Then
                Me.GetTotalsGrid().Rows(SR).Selected = True
            End If
        Next

        ' Shows the lowest-index selected row, which may be an earlier selection rather than the
        ' row just matched. For example, with rows 2 and 5 selected, row 2 is displayed.
        If Me.GetTotalsGrid().SelectedRows.Count > 0 Then

            For SR = 0 To Me.GetTotalsGrid().RowCount - 1
                If Me.GetTotalsGrid().Rows(SR).Selected Then
                    Call 해당상점_할증합산_읽어표시하기(SR)
                    Exit For
                End If
            Next

        End If
    End Sub
End Class
End Namespace
