' Handles grid and input events for the virtual-account store/driver charging form. The reload
' button, both date pickers and the refresh handlers all call 기본내용읽기, which reloads the
' charge-balance source, the store/driver list and the point history. Column widths of HistoryGrid
' live in the shared _monthSlots array: GridSize저장하기 saves them to SetUp\pointA20G08.txt,
' GridSize읽어오기 reads them back, and dbg충전내역size조정 applies them to the grid. Clicking a row of
' ChargeGrid makes that row's first cell the current AgentCode, which the balance query then
' embeds.
Namespace ZENNENO
Partial Public Class Frm_가상계좌_상점기사충전하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents _advanceBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _captionLabel6 As System.Windows.Forms.Label
    Friend WithEvents _agencyUnchargedExcludedLabel As System.Windows.Forms.Label
    Friend WithEvents _agencyUnchargedBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _captionLabel8 As System.Windows.Forms.Label
    Friend WithEvents _agencyChargeableBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _balanceTotalLabel As System.Windows.Forms.Label
    Friend WithEvents _captionLabel9 As System.Windows.Forms.Label
    Friend WithEvents _agencyStoreCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _agencyDriverCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _captionLabel5 As System.Windows.Forms.Label
    Friend WithEvents _agencyRetainedPointLabel As System.Windows.Forms.Label
    Friend WithEvents _captionLabel11 As System.Windows.Forms.Label
    Friend WithEvents _halfSecondTimer As System.Windows.Forms.Timer
    Friend WithEvents _unchargedBalanceButton As System.Windows.Forms.Button
    Friend WithEvents _captionLabel4 As System.Windows.Forms.Label
    Friend WithEvents _searchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _showAllButton As System.Windows.Forms.Button

    Public Sub 기본내용읽기()
        ' Because of On Error Resume Next, a failure in one of the three reads does not stop the
        ' others, and no error reaches the caller.
        On Error Resume Next
        상점_기사_가상계좌충전_잔액_원본_읽어오기_20181226()
        가상계좌_상점기사_읽어오기()
        가상계좌_포인트내역보기()
    End Sub

    Private Sub HandleReloadClick(sender As System.Object, e As System.EventArgs) Handles btnInset.Click
        기본내용읽기()
    End Sub

    Private Sub HandleRefreshTick(sender As System.Object, e As System.EventArgs)
        기본내용읽기()
    End Sub
    Private Sub gv_결재_목록_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgr_SaleHistory.ColumnWidthChanged
        ' The new width is stored at the index it will be restored from, and the whole settings
        ' file is rewritten on every width change.
        _monthSlots(e.Column.Index) = HistoryGrid.Columns(e.Column.Index).Width
        GridSize저장하기()
    End Sub


    Public Sub dbg충전내역size조정()
        On Error Resume Next
        For ii = 0 To 9
            ' A width under 20, such as 0, is replaced by 100. Only columns 0 to 9 are applied, so
            ' slots 10 and 11 never reach the grid here.
            If _monthSlots(ii) < 20 Then _monthSlots(ii) = 100
            Me.HistoryGrid.Columns(ii).Width = _monthSlots(ii)
        Next

    End Sub


    Public Sub GridSize읽어오기()
        On Error Resume Next
        Dim sno As Integer
        ' File number 1 is shared with GridSize저장하기. Under On Error Resume Next, a missing file or
        ' a short read leaves the remaining slots as they were.
        FileOpen(1, Application.StartupPath & "\SetUp\pointA20G08.txt", OpenMode.Input)
        For sno = 0 To 11
            Input(1, _monthSlots(sno))
        Next
        FileClose(1)
        '*************************************************
        If _monthSlots(11) = 1000 Then
        Else
            ' Slot 11 acts as a marker: any value other than 1000 resets the ten column widths to
            ' these defaults and sets the marker. Slot 10 is not touched.
            _monthSlots(11) = 1000
            _monthSlots(0) = 86
            _monthSlots(1) = 121
            _monthSlots(2) = 130
            _monthSlots(3) = 54
            _monthSlots(4) = 51
            _monthSlots(5) = 78
            _monthSlots(6) = 300
            _monthSlots(7) = 54
            _monthSlots(8) = 90
            _monthSlots(9) = 78
        End If
        FileClose(1)
        ' Saving right after reading writes any reset defaults back out, so the marker is found on
        ' the next read.
        GridSize저장하기()
    End Sub

    Sub GridSize저장하기()
        On Error Resume Next
        Dim sno As Integer
        ' OpenMode.Output truncates the file. Write emits the 12 slots as delimited values that
        ' Input reads back in the same order.
        FileOpen(1, Application.StartupPath & "\SetUp\pointA20G08.txt", OpenMode.Output)
        For sno = 0 To 11
            Write(1, _monthSlots(sno))
        Next
        FileClose(1)
    End Sub

    Sub 가상계좌_상점_기사_잔액읽어오기()
        Dim cn As New SqlClient.SqlConnection
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim aa As Integer = 0

        Dim A As String = ""
        ' A setting equal to 1 selects one of two resource-string query templates. Either way, the
        ' database name and AgentCode are spliced in, with each single quote in AgentCode doubled
        ' so it stays inside the SQL string literal.
        If AppSettings.Defaults.WindowWidth = 1 Then
            A = StringTable.StringTable.GetResourceString(44598)
            A = A & StringTable.StringTable.GetResourceString(44738) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(44772)
            A = A & Replace(AgentCode, "'", "''") & StringTable.StringTable.GetResourceString(44800)
        Else
            A = StringTable.StringTable.GetResourceString(44806)
            A = A & StringTable.StringTable.GetResourceString(44920) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(44954)
            A = A & Replace(AgentCode, "'", "''") & StringTable.StringTable.GetResourceString(44982)
        End If
        A += " "

        _pendingAmount = 0
        Try
        DataAccess2.ServerRegistry.Database.GetReader(cn, A, rs)

        ' Only the first row is used, and no row leaves the balance at 0. With this format, 0
        ' shows as "0" and 1234567 shows as "1,234,567".
        If rs.Read Then
            _pendingAmount = Val(rs.Item("충전_잔액"))
            ChargeBalanceLabel.Text = Format(_pendingAmount, "#,###,###,###,##0")
        Else
            _pendingAmount = 0
            ChargeBalanceLabel.Text = Format(_pendingAmount, "#,###,###,###,##0")
        End If
        Finally
            ' When no reader was assigned, only the connection is closed.
            If rs IsNot Nothing Then
                DataAccess2.ServerRegistry.Database.CloseReader(cn, rs)
            Else
                cn.Close()
            End If
        End Try
    End Sub

    Private Sub HandleReloadRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        기본내용읽기()
    End Sub

    Private Sub HandleGridCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub HandleIdleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub HandleAccountCommitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdate2_KeyNo.Click
        Call DatePicking.DatePickerHelper.PickDateIntoMaskedBox(StartDateBox, StringTable.StringTable.GetResourceString(45100))
        기본내용읽기()
    End Sub

    Private Sub HandleAccountMaskRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub HandleAccountMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub HandleAmountCommitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComCompanyTax_RS.Click
        Call DatePicking.DatePickerHelper.PickDateIntoMaskedBox(EndDateBox, StringTable.StringTable.GetResourceString(45114))
        기본내용읽기()
    End Sub

    Private Sub HandleAmountMaskRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub HandleAmountMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub HandleGridCellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgr_CenterHistory.CellMouseDown

        ' Clicks on the column or row headers report index -1, which Rows(...) would reject, so
        ' they are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
            Return
        End If

        '클릭한 줄로 커서 이동
        ChargeGrid.CurrentCell = ChargeGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' From here errors are skipped. If the first cell holds no value, ToString fails,
        ' AgentCode keeps its previous value and the remaining lines still run.
        On Error Resume Next
        AgentCode = ChargeGrid.CurrentRow.Cells(0).Value.ToString()
        AgentCodeLabel.Text = AgentCode
        AgentCodeLabel2.Text = AgentCode
        ' The bank choice and amount are cleared, and the amount box is set back to white, before
        ' the new agent's point history and balance are loaded.
        BankComboBox.Text = "  "
        AmountInput.Text = ""
        AmountInput.BackColor = Color.White
        Call 가상계좌_포인트내역보기()
        Call 가상계좌_상점_기사_잔액읽어오기()
    End Sub

    Private Sub HandleGridCellSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
    Private Sub HandleOpenFolderClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_late_move_e.Click
        ' Passes HistoryGrid, the application's Data folder path and True to the point-history
        ' viewer.
        App.Configuration.RecordLoader.grid_포인트내역_뷰어(HistoryGrid, My.Application.Info.DirectoryPath & "\Data\", True)
    End Sub

    Private Sub HandleAccountTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxMiddleCat.TextChanged
        ' The amount box is tinted pale orange (255, 234, 212) whenever the bank combo text is
        ' anything but "정  산". The match is exact, including the two inner spaces, and only that
        ' value gives white.
        If BankComboBox.Text <> "정  산" Then
            AmountInput.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Else
            AmountInput.BackColor = Color.White
        End If
    End Sub

    Private Sub HandleAmountTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mebChargeMoneyVol_Ed.TextChanged
        ' Applies the same rule as the combo handler, so the tint reflects the combo text at
        ' whichever of the two inputs changed last.
        If BankComboBox.Text <> "정  산" Then
            AmountInput.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Else
            AmountInput.BackColor = Color.White
        End If
    End Sub

    Private Sub HandleNoteClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    '가불금액충전하기...
    Public Sub 가불금액충전하기()

    End Sub

End Class
End Namespace
