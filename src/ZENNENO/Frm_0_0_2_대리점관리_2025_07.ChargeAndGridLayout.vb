' Shows the latest charge balance for the current dealer key and keeps the dealer grid's column
' widths in a settings file under the application's SizeSet folder. 대리점충전금액읽어오기 reads the balance
' into _chargeAmount, which the "선불형" amount calculation reuses on later key presses. GridSize읽어오기
' fills _columnWidths from the file, dbg대리점관리size조정 applies them to the grid, and each column
' resize stores the new width and rewrites the file. Other handlers reload data, re-run a login
' check, flip a usage flag on agency_save_p, and run a confirm-then-update flow that 클릭한번금지_Click
' unlocks by showing Button5.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits Form

    ''' <summary>
    ''' Bounds the width loops in the read, write and apply methods, which all run 0 to ColumnCount
    ''' - 1, so _columnWidths must hold at least this many entries.
    ''' </summary>
    Private Const ColumnCount As Integer = 35

    Private Sub OnLoadRequested(sender As Object, e As EventArgs)
        기본자료읽기()
    End Sub

    ''' <summary>
    ''' Resets _chargeAmount to 0 first, so the label shows "0" when no row matches. AccountType 1
    ''' reads agency_save_p and any other value reads agency_save_p_wu. ORDER BY id DESC LIMIT 1
    ''' keeps only the newest row. Quotes in _dealerKey are doubled, so ab'c becomes ab''c.
    ''' </summary>
    Public Sub 대리점충전금액읽어오기()
        Dim conn As New SqlConnection
        Dim rs As SqlDataReader
        Dim r_cnt As Integer
        Dim strSQL As String
        rs = Nothing
        _chargeAmount = 0
        ' From here on a failing statement is skipped, so the label update and the reader close
        ' still run after a query error.
        On Error Resume Next
        r_cnt = 0
        strSQL = ""
        If AccountType = 1 Then
            strSQL = "SELECT charge FROM agency_save_p" '대리점 통합테이블 대리점 충전금
            strSQL = strSQL & " WHERE a_code = '" & Replace(_dealerKey, "'", "''") & "'"
            strSQL = strSQL & " ORDER BY id DESC LIMIT 1"
        Else
            strSQL = "SELECT charge FROM agency_save_p_wu"
            strSQL = strSQL & " WHERE a_code = '" & Replace(_dealerKey, "'", "''") & "'"
            strSQL = strSQL & " ORDER BY id DESC LIMIT 1"
        End If
        DataAccess2.ServerRegistry.Server01.GetReader(conn, strSQL, rs)
        If rs.Read Then
            _chargeAmount = rs.Item("charge")
        End If
        ' "#,##0" adds thousands separators and drops decimals, e.g. 1234567 becomes "1,234,567".
        GetStatusLabel5().Text = Format(_chargeAmount, "#,##0")

        If GetPeriodComboBox().Text = "선불형" Then
            ' Multiplies the rate input by the balance, e.g. 3 × 15000 shows "45,000". Val gives 0
            ' for non-numeric text, which yields "0".
            GetAmountInput2().Text = Format(Val(GetRateInput().TextNoComma) * _chargeAmount, "#,##0")
        End If
        DataAccess2.ServerRegistry.Server01.CloseReader(conn, rs)
    End Sub

    Private Sub OnSearchKeyDown(sender As Object, e As KeyEventArgs)
        ' Enter in the search box reloads the base data, the same as the load button.
        If e.KeyCode = Keys.Return Then
            기본자료읽기()
        End If
    End Sub

    Private Sub OnNoOpEvent1(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnGridCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
    End Sub

    Private Sub OnNoOpEvent2(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnNoOpEvent3(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)

        ' Indexes above 41 are ignored. Any other resize stores the width and rewrites the whole
        ' settings file at once, so every width change writes to disk.
        If e.Column.Index > 41 Then
            Exit Sub
        End If

        _columnWidths(e.Column.Index) = GetDealerGrid().Columns(e.Column.Index).Width
        GridSize저장하기()
    End Sub

    Public Sub dbg대리점관리size조정()
        ' A column index that does not exist in the grid only skips that step instead of stopping
        ' the loop.
        On Error Resume Next
        Dim aa As Integer
        For aa = 0 To ColumnCount - 1
            ' Widths under 50, including 0, are raised to 100 both in the array and on the grid.
            ' For example, 30 becomes 100 and 120 stays 120.
            If _columnWidths(aa) < 50 Then
                _columnWidths(aa) = 100
            End If
            GetDealerGrid().Columns(aa).Width = _columnWidths(aa)
        Next
    End Sub

    Public Sub GridSize읽어오기()
        On Error Resume Next
        Dim aa As Integer
        ' GridSize저장하기 uses the same fixed file number 1 and path, so the two calls must not
        ' overlap. If the file is missing, the reads fail silently and any existing entry below 50
        ' is still raised to 100.
        FileOpen(1, My.Application.Info.DirectoryPath & "\SizeSet\0_0_2_대리점관리_2025_07.SET", OpenMode.Input)

        For aa = 0 To ColumnCount - 1
            Input(1, _columnWidths(aa))
            If _columnWidths(aa) < 50 Then
                _columnWidths(aa) = 100
            End If
        Next
        FileClose(1)

    End Sub

    Public Sub GridSize저장하기()
        On Error Resume Next
        Dim aa As Integer
        FileOpen(1, My.Application.Info.DirectoryPath & "\SizeSet\0_0_2_대리점관리_2025_07.SET", OpenMode.Output)
        For aa = 0 To ColumnCount - 1
            ' Write emits comma-delimited values that Input in GridSize읽어오기 reads back in the same
            ' order.
            Write(1, _columnWidths(aa))
        Next
        FileClose(1)
    End Sub

    Public Sub gicheck()
        ' Each call with 외상값 above zero uses up one unit and closes the form. Zero or negative
        ' does nothing.
        If AppGlobals.GlobalState.외상값 > 0 Then
            AppGlobals.GlobalState.외상값 -= 1
            Close()
        End If
    End Sub

    Private Sub OnLoadButtonClick(sender As Object, e As EventArgs)
        기본자료읽기()
    End Sub

    Private Sub OnFirstMaskedBoxEnter(sender As Object, e As EventArgs)
        ' The mask box is fetched, filled by the date picker with the "대리점번호" tag, and then stored
        ' back through its setter.
        Dim m As MaskedTextBox = GetAmountMaskedTextBox()
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(m, "대리점번호")
        SetAmountMaskedTextBox(m)
    End Sub

    Private Sub OnFirstMaskRejected(sender As Object, e As MaskInputRejectedEventArgs)
    End Sub

    Private Sub OnNoOpEvent4(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnSecondMaskedBoxEnter(sender As Object, e As EventArgs)
        Dim m As MaskedTextBox = GetDateMaskedTextBox()
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(m, "대리점전화번호")
        SetDateMaskedTextBox(m)
    End Sub

    Private Sub OnSecondMaskRejected(sender As Object, e As MaskInputRejectedEventArgs)
    End Sub

    Private Sub UpdateControlVisibility(sender As Object, e As EventArgs)
        ' Empty period text shows the extra button and the amount mask box and hides both rate and
        ' amount inputs. Any other text hides all four.
        If GetPeriodComboBox().Text = "" Then
            GetExtraButton().Visible = True
            GetAmountMaskedTextBox().Visible = True
            GetRateInput().Visible = False
            GetAmountInput2().Visible = False
        ElseIf GetPeriodComboBox().Text = "" Then
            GetRateInput().Visible = True
            GetAmountInput2().Visible = True
        Else
            GetExtraButton().Visible = False
            GetAmountMaskedTextBox().Visible = False
            GetRateInput().Visible = False
            GetAmountInput2().Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Clears the inputs, then puts the cursor in the remark box for fresh entry.
    ''' </summary>
    Private Sub OnClearInputClick(sender As Object, e As EventArgs)
        입력항목을clear하기()
        GetRemarkTextBox().Focus()
    End Sub

    Private Sub OnCloseClick(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub OnNoOpEvent5(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnAmountKeyDown(sender As Object, e As KeyEventArgs)
        ' Repeats the same rate × _chargeAmount calculation as the balance load, so _chargeAmount
        ' must already be loaded.
        If GetPeriodComboBox().Text = "선불형" Then
            GetAmountInput2().Text = Format(Val(GetRateInput().TextNoComma) * _chargeAmount, "#,##0")
        End If
    End Sub

    Private Sub OnNoOpEvent6(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoOpEvent7(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoOpEvent8(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoOpEvent9(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoOpEvent10(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoOpMouseEvent(sender As Object, e As MouseEventArgs)

    End Sub

    Private Sub OnNoOpEvent11(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoOpEvent12(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoOpEvent13(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoOpEvent14(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Copies the global manager, password and phone text into locals, then clears g_confirmed
    ''' before the login check. The globals and the phone box take the local values back only when
    ''' g_confirmed is True after 시작 returns.
    ''' </summary>
    Private Sub RunStartProcess(sender As Object, e As EventArgs)
        Dim tmp_v As String
        Dim rtn_v As String = AppGlobals.GlobalState.g_c_mgr
        tmp_v = AppGlobals.GlobalState.g_pwd

        ButtonTexts(6) = GetPhoneTextBox().Text

        Dim v_userInfo As String = ButtonTexts(6)
        AppGlobals.GlobalState.g_confirmed = False
        My.Forms.Frm_LoginCheck.시작(rtn_v, tmp_v, v_userInfo)
        If AppGlobals.GlobalState.g_confirmed Then
            AppGlobals.GlobalState.g_c_mgr = rtn_v
            AppGlobals.GlobalState.g_pwd = tmp_v
            ButtonTexts(6) = v_userInfo
            GetPhoneTextBox().Text = ButtonTexts(6)
            Call Application.DoEvents()
        End If
    End Sub

    Private Sub OnNoOpEvent15(sender As Object, e As EventArgs)

    End Sub

    Public Sub 대리전_L가상계좌사용_여부_20161020(i_세팅 As Integer)
        ' Sets del_use on the agency_save_p row whose id equals BaseAmount, using the shared
        ' v_sec_key global as the SQL buffer. The grid's "사용여부" cell is then updated and a log
        ' entry is written with _dealerKey. The grid must have a current row.
        AppGlobals.GlobalState.v_sec_key = " UPDATE agency_save_p SET "
        AppGlobals.GlobalState.v_sec_key = AppGlobals.GlobalState.v_sec_key + " del_use = " & i_세팅
        AppGlobals.GlobalState.v_sec_key = AppGlobals.GlobalState.v_sec_key + " WHERE id = " & BaseAmount
        DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.v_sec_key)
        GetDealerGrid().CurrentRow.Cells("사용여부").Value = i_세팅
        App.Configuration.RecordLoader.InsertLogEntryWithPrefix("대리점관리", CStr(i_세팅), "", _dealerKey, 0, "", "")
    End Sub

    Private Sub OnNoOpEvent16(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        ' Header clicks arrive with row or column index -1 and are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        ' Setting CurrentCell first makes the clicked row current before SelectedRowIndex is
        ' recorded and the per-dealer load runs.
        GetDealerGrid().CurrentCell = GetDealerGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)
        SelectedRowIndex = e.RowIndex
        개인대리점자료읽어오기()
    End Sub

    Private Sub OnNoOpPaint(sender As Object, e As PaintEventArgs)

    End Sub

    Public Sub 대리점_통합_N가상계좌사용_여부_20180906(i_세팅 As Integer)
    End Sub

    Private Sub OnNoOpEvent17(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoOpEvent18(sender As Object, e As EventArgs)

    End Sub


    Private Sub OnConfirmAndSaveClick(sender As Object, e As EventArgs)

        ' ServerPort is forced to 1, so both Select Case blocks below take the Case 1 branch.
        AppSettings.Defaults.ServerPort = 1

        If MsgBox("보증금전환 처리하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            GetLabel7().Text = "20000101"
            GetLabel6().Text = ""

            AppGlobals.GlobalState.v_sec_key = ""
            AppGlobals.GlobalState.v_sec_key = " UPDATE"
            AppGlobals.GlobalState.v_sec_key = AppGlobals.GlobalState.v_sec_key + " agency_save_p"
            AppGlobals.GlobalState.v_sec_key = AppGlobals.GlobalState.v_sec_key + " SET "

            Select Case AppSettings.Defaults.ServerPort
                Case 1
                    AppGlobals.GlobalState.v_sec_key = AppGlobals.GlobalState.v_sec_key & " self_Fee_A_date = '" & Replace(_dealerKey, "'", "''") & "',"
                    AppGlobals.GlobalState.v_sec_key = AppGlobals.GlobalState.v_sec_key & " self_Fee = "
                Case Else
                    Exit Sub
            End Select

            ' Configures the secondary server before the update is sent through Server11. A -1
            ' result shows the SQL text and stops.
            App.DataAccess.ReportBuilder.ConfigureSecondaryServer()
            If DataAccess2.ServerRegistry.Server11.ExecuteSQL(AppGlobals.GlobalState.v_sec_key) = -1 Then
                MessageBox.Show("중복된 아이디가 있습니다" & AppGlobals.GlobalState.v_sec_key)
                Exit Sub
            End If

            ' The insert runs on Server01 only after the Server11 update succeeds. A -1 result
            ' there stops without a message.
            AppGlobals.GlobalState.v_sec_key = " INSERT INTO 기본정보(사업자,시작일,제목,내역,거래금액,거래수수료,거래보증금,거래구분,기타1,거래일,마감메세지,버전) VALUES ("

            Select Case AppSettings.Defaults.ServerPort
                Case 1
                    AppGlobals.GlobalState.v_sec_key = AppGlobals.GlobalState.v_sec_key + " '" & Replace(_dealerKey, "'", "''") & "'"
                    AppGlobals.GlobalState.v_sec_key = AppGlobals.GlobalState.v_sec_key & ")"
                Case Else
                    Exit Sub
            End Select

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.v_sec_key) = -1 Then
                Exit Sub
            End If

            MsgBox("보증금전환 처리 완료했습니다", vbCritical)
        End If

        ' Reached after a No answer or a fully successful run. Early exits leave Button5 and
        ' Panel2 as they were.
        GetButton5().Visible = False
        GetPanel2().Visible = True
    End Sub

    Private Sub 클릭한번금지_Click(sender As Object, e As EventArgs)
        ' A Yes answer reveals Button5. OnConfirmAndSaveClick hides it again when it finishes.
        If MsgBox("보증금 내용을 변경하시겠습니끼", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            GetButton5().Visible = True
        End If
    End Sub
End Class
End Namespace
