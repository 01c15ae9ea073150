' Handles the grid's first column as a checkbox column and prepares a row's context menu on
' right-click. Checking a row clears every other row first, and both click handlers end by calling
' DBG_기사명_선택기사_갯수확인하기 once the edit is committed. A right-click copies the row's cells into
' DriverName, 선택기사명, ReceiptNo and Amount, opens the menu under the cell, then loads that driver's
' in-progress slips.
Imports StringTable.StringTable
Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits Form

    ''' <summary>
    ''' Set only on a right-click, from the trimmed text of the clicked row.
    ''' </summary>
    Dim 선택기사명 As String

    Private Sub OnGridCellClick(e As Object, g As DataGridViewCellEventArgs)
        If g Is Nothing Then Exit Sub

        ' Header clicks give a negative index and are ignored.
        If g.RowIndex < 0 OrElse g.ColumnIndex < 0 Then
            Exit Sub
        End If

        If g.ColumnIndex <> 0 Then Return

        DBG_기사명_선택기사_갯수확인하기()

    End Sub

    Private Sub ToggleCheckColumn(e As Object, g As DataGridViewCellEventArgs)
        If g Is Nothing Then Exit Sub

        If g.RowIndex < 0 OrElse g.ColumnIndex < 0 Then
            Exit Sub
        End If

        If g.ColumnIndex <> 0 Then Return


        Dim dgv As DataGridView = DirectCast(e, DataGridView)

        Dim chk As DataGridViewCheckBoxCell = TryCast(dgv.Rows(g.RowIndex).Cells(0), DataGridViewCheckBoxCell)
        If chk Is Nothing Then Return

        ' A null or DBNull value counts as unchecked, so the first click on a new row checks it.
        Dim newValue As Boolean = False

        If chk.Value IsNot Nothing AndAlso chk.Value IsNot DBNull.Value Then
            newValue = Convert.ToBoolean(chk.Value)
        End If

        '체크' 누를 때, 즉 newValue가 "False"이면
        If newValue = False Then
            ' Clearing every non-new row before setting the clicked one leaves one checked row.
            ' For example, with row 2 checked, clicking row 1 clears both and then sets row 1.
            ' Unchecking skips this and leaves none checked.
            For l_int As Integer = 0 To dgv.RowCount - 1 Step 1
                If dgv.Rows(l_int).IsNewRow = False Then
                    dgv.Rows(l_int).Cells(0).Value = False
                End If
            Next
        End If

        chk.Value = Not newValue

        ' Commit and end the edit so the count check reads the stored value.
        dgv.CommitEdit(DataGridViewDataErrorContexts.Commit)
        dgv.EndEdit()
        DBG_기사명_선택기사_갯수확인하기()

    End Sub

    Private Sub OnCurrentCellDirtyStateChanged(e As Object, g As EventArgs)
        ' Committing while dirty makes a checkbox toggle register at once instead of when the cell
        ' loses focus.
        If Me.WaitingCallGrid.IsCurrentCellDirty AndAlso Me.WaitingCallGrid.CurrentCell IsNot Nothing AndAlso WaitingCallGrid.CurrentCell.ColumnIndex = 0 AndAlso TypeOf WaitingCallGrid.CurrentCell Is DataGridViewCheckBoxCell Then
            WaitingCallGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub OnCellMouseDownShowMenu(e As Object, g As DataGridViewCellMouseEventArgs)
        ' The timer stops on any mouse-down, even on headers, and this method does not restart it.
        GetRefreshTimer.Stop()
        If g.RowIndex < 0 OrElse g.ColumnIndex < 0 Then
            Exit Sub
        End If

        Dim l_복사하려는_콜타입_번호_btn01789 As Integer = 0
        ' If the cell text is not an integer, the handler ends without opening a menu, whichever
        ' button was pressed.
        If Not Integer.TryParse(WaitingCallGrid.Rows(g.RowIndex).Cells(StringTable.StringTable.GetResourceString(502556)).Value.ToString, l_복사하려는_콜타입_번호_btn01789) Then Exit Sub

        If g.Button = Windows.Forms.MouseButtons.Right Then
            DriverName = WaitingCallGrid.Rows(g.RowIndex).Cells(StringTable.StringTable.GetResourceString(502564)).Value.ToString.Trim
            선택기사명 = WaitingCallGrid.Rows(g.RowIndex).Cells(StringTable.StringTable.GetResourceString(502572)).Value.ToString.Trim
            ReceiptNo = WaitingCallGrid.Rows(g.RowIndex).Cells(StringTable.StringTable.GetResourceString(502580)).Value.ToString.Trim
            ' Val reads leading digits, so "12abc" gives 12 and empty text gives 0.
            Amount = CLng(Val(WaitingCallGrid.Rows(g.RowIndex).Cells(StringTable.StringTable.GetResourceString(502598)).Value.ToString.Trim))

            ' This method only hides these items and never shows them again.
            If l_복사하려는_콜타입_번호_btn01789 <= 0 Then

                ResetMenuItem.Visible = False
                Btn_UIStart_B2_콜묶음_설정_잡기.Visible = False
                HelpMenuItem.Visible = False
                PrintMenuItem.Visible = False
                ClearMenuItem.Visible = False
                ImportMenuItem.Visible = False
                RefreshMenuItem.Visible = False
                SelectAllMenuItem.Visible = False
                MoveDownMenuItem.Visible = False

                '해당 콜타입이 없으면, 복사할수 없으므로 모든 버튼은 사라진다.
            End If

            For Each l_obj_momo8 As ToolStripItem In RowContextMenu.Items
                If TypeOf l_obj_momo8 Is System.Windows.Forms.ToolStripMenuItem Then
                    Dim l_tool As ToolStripMenuItem = DirectCast(l_obj_momo8, ToolStripMenuItem)
                    ' Removing before adding keeps one handler per item across repeated
                    ' right-clicks.
                    RemoveHandler l_tool.MouseEnter, AddressOf CMS_UIStart_묶을콜_마우스우측클릭_ContextMenuStrip_ItemClickingS
                    AddHandler l_tool.MouseEnter, AddressOf CMS_UIStart_묶을콜_마우스우측클릭_ContextMenuStrip_ItemClickingS
                End If
            Next

            Dim 메뉴스트립_RECT_l_re22 As Rectangle = WaitingCallGrid.GetCellDisplayRectangle(g.ColumnIndex, g.RowIndex, True)
            ' Places the menu at the clicked cell's bottom-left corner in screen coordinates.
            Dim l_pt688 As Point = WaitingCallGrid.PointToScreen((New Point(메뉴스트립_RECT_l_re22.Left, 메뉴스트립_RECT_l_re22.Bottom)))
            RowContextMenu.Show(l_pt688)

            ' The menu is already open when a blank driver name skips the slip loading.
            If DriverName.Trim = "" Then Exit Sub

            '선탁된 기사의 진행전표를 읽어온다.
            해당기사_진행_전표_읽어오기(DriverName)

        End If
    End Sub

End Class
End Namespace
