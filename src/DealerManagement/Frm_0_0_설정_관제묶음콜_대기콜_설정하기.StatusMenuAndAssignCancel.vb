' Drives the group-call grid's right-click menu and turns menu choices into actions on the open
' frm_0_0대리점관리자용 form or into direct updates of [차량정보]. A right mouse press stops the refresh
' timer, selects the row under the cursor, wires MouseEnter on the menu items and shows the menu.
' A cell click picks which items are visible from _pollSourceText. Hovering an item stores its
' text in _driverAddressText, and OnStatusMenuItemClick later dispatches on that stored text
' rather than on the clicked item's own text, so the hover must come before the click. Most
' choices pause data reading and pass a row index, column 8 and a status word to the management
' form; assignment cancels rewrite the record in SQL, notify listeners and write a log entry.
Imports System.Data.SqlClient
Imports DataAccess2
Imports App.Configuration
Imports ItemNotification
Imports AppGlobals

Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits Form

    ''' <summary>
    ''' The menu Tag holds the vehicle key. For example, Tag "1234" with row 3 of the account grid
    ''' holding 차량고유번호 1234 gives FoundIndex 3, and a stored choice of "(대리)배송완료" ends in
    ''' OpenVoucherOnCellDoubleClick(3, 8, "배송완료"). A missing or unparsable Tag leaves the key at 0.
    ''' </summary>
    Private Sub OnStatusMenuItemClick(sender As Object, e As EventArgs)
        Dim _thisMenuItem As ToolStripMenuItem = sender
        Dim ItemText = _thisMenuItem.Text

        Dim L_상태변경할차량고유번호 As Long = 0
        If _thisMenuItem.Tag IsNot Nothing Then
            Long.TryParse(_thisMenuItem.Tag.ToString(), L_상태변경할차량고유번호)
        End If

        Dim REC_FOUND = False
        Dim FoundIndex = -1

        ' The linear scan stops at the first matching row; when no row matches, the method returns
        ' before anything is paused or changed.
        For Index = 0 To frm_0_0대리점관리자용.GetAccountGrid().RowCount - 1
            If frm_0_0대리점관리자용.GetAccountGrid().Rows(Index).Cells("차량고유번호").Value = L_상태변경할차량고유번호 Then
                REC_FOUND = True
                FoundIndex = Index
                Exit For
            End If
        Next

        If Not REC_FOUND Then
            Return
        End If

        If frm_0_0대리점관리자용.GetAccountGrid().RowCount <= 0 Then
            Return
        End If

        자료읽기_일시중지_설정()

        ' Dispatches on the text recorded by OnContextMenuItemMouseEnter, not on ItemText;
        ' ItemText appears only in the fallback message.
        Select Case _driverAddressText
            Case "상차일시변경"
                Dim EventArgs = New DataGridViewCellEventArgs(8, FoundIndex)
                OpenVoucherOnCellDoubleClick(FoundIndex, 8, _driverAddressText)

            ' Both cancel labels go straight to SQL and pass the vehicle key as the voucher
            ' number, with no row index involved.
            Case "기사배정픽업취소", "배정취소"
                기사_배정픽업취소(L_상태변경할차량고유번호, _driverAddressText)

            Case "(대리)픽업완료"
                Dim EventArgs = New DataGridViewCellEventArgs(8, FoundIndex)
                OpenVoucherOnCellDoubleClick(FoundIndex, 8, _driverAddressText)

            Case "(대리)배송완료"
                Dim EventArgs = New DataGridViewCellEventArgs(8, FoundIndex)
                OpenVoucherOnCellDoubleClick(FoundIndex, 8, "배송완료")

            Case "(대리)전표복사"
                Dim EventArgs = New DataGridViewCellEventArgs(8, FoundIndex)
                OpenVoucherOnCellDoubleClick(FoundIndex, 8, "전표복사")

            Case "(대리)전표삭제"
                Dim EventArgs = New DataGridViewCellEventArgs(8, FoundIndex)
                OpenVoucherOnCellDoubleClick(FoundIndex, 8, "전표삭제")

            Case "(대리)담당지정"
                Dim EventArgs = New DataGridViewCellEventArgs(8, FoundIndex)
                OpenVoucherOnCellDoubleClick(FoundIndex, 8, "담당지정")

            Case "(대리)완료처리"
                Dim EventArgs = New DataGridViewCellEventArgs(8, FoundIndex)
                OpenVoucherOnCellDoubleClick(FoundIndex, 8, "완료처리")

            Case "관리자화면에서수정"
                Dim EventArgs = New DataGridViewCellEventArgs(8, FoundIndex)
                OpenVoucherOnCellDoubleClick(FoundIndex, 8, "관리자수정")

            Case "상태변경하지않고콜취소처리"
                Dim EventArgs = New DataGridViewCellEventArgs(8, FoundIndex)
                OpenVoucherOnCellDoubleClick(FoundIndex, 8, "콜취소처리")

            Case "실행취소"
                Dim EventArgs = New DataGridViewCellEventArgs(8, FoundIndex)
                OpenVoucherOnCellDoubleClick(FoundIndex, 8, "취소처리")

            Case Else
                MsgBox("아직 준비되지 않은 기능입니다: " & ItemText)
        End Select
    End Sub

    ''' <summary>
    ''' Finds the first open frm_0_0대리점관리자용 instance and pauses its data reading, so the grid is not
    ''' reloaded while a menu action works on a row index; with no open instance it only warns.
    ''' </summary>
    Sub 자료읽기_일시중지_설정()
        Dim ofrm_0_0 As frm_0_0대리점관리자용 = Nothing
        For Each oForm As Form In Application.OpenForms
            If TypeOf oForm Is frm_0_0대리점관리자용 Then
                ofrm_0_0 = CType(oForm, frm_0_0대리점관리자용)
                Exit For
            End If
        Next
        If ofrm_0_0 Is Nothing Then
            MsgBox("전표화면이 오픈되어 있지 않습니다", MsgBoxStyle.Exclamation)
            Return
        End If
        ofrm_0_0.자료읽기일시중지()
    End Sub

    ''' <summary>
    ''' Reads the current record first to capture the assigned driver's ID, which is then stored as
    ''' 이전기사아이디 and written to the log.
    ''' </summary>
    Sub 기사_배정픽업취소(L_전표번호 As Long, S_배정픽업취소 As String)
        If L_전표번호 = 0 Then
            MsgBox("고유콜번호가 지정되지 않았습니다", MsgBoxStyle.Critical)
        End If

        Dim S_변경자아이디 = ""
        Dim L_기사고유번호 As Long = 0
        Dim S_전화번호 = ""
        ' The server time string is joined with the database name to form 상태변경시간, and the same
        ' string is what NotifyItems receives.
        S_변경자아이디 = ServerRegistry.Server01.GetSqlDateTime2()

        Dim S_현재상태 As String = ""
        Dim S_기사아이디는 As String = ""
        Dim L_기사고유번호는 As Long = 0

        Dim S_SQL = ""
        S_SQL += "SELECT * "
        S_SQL += "FROM [차량정보] a LEFT OUTER JOIN [거래처목록] c ON a.거래처고유번호=c.거래처고유번호 "
        S_SQL += "WHERE 전표번호=" & L_전표번호

        DBconnection_전표()
        If ServerRegistry.Server22.GetDatatable(S_SQL, _dataAdapter, _resultTable) Then
            If (_resultTable.Rows.Count > 0) Then
                Dim oRow = _resultTable.Rows(0)
                S_현재상태 = oRow("상태").ToString().Trim()
                S_기사아이디는 = oRow("기사아이디").ToString().Trim()
                ' A call with no driver, or one already cancelled, has NULL here, which reads as 0.
                L_기사고유번호는 = Val(oRow("기사고유번호").ToString())
                oRow = Nothing
            Else
            End If
        End If

        ' Both variants set the money columns to NULL or zero and clear the assignment and
        ' dispatch fields. Only the driver-side pickup cancel also empties the driver columns,
        ' sets 기사상태 to '배차가능' and resets 상차일시 to 1753-01-01, the smallest SQL Server datetime.
        Dim S_SQL_UPDATE = "UPDATE [차량정보] "
        If S_배정픽업취소 = "기사배정픽업취소" Then
            S_SQL_UPDATE += "SET 조정금액1= NULL ,조정금액2= NULL , 출금금액= NULL, 입금금액= NULL , 매출금액= 0, 부가세= 0, "
            ' Single quotes in the driver ID are doubled so the string literal stays well-formed.
            S_SQL_UPDATE += "상태변경시간='" & S_변경자아이디 & GlobalState.DatabaseName & "', 이전기사아이디='" & S_기사아이디는.Replace("'", "''") & "', "
            S_SQL_UPDATE += "배정시간=NULL,  "
            S_SQL_UPDATE += "상차일시='1753-01-01 00:00:00',"
            S_SQL_UPDATE += "기사상태 ='배차가능',기사아이디=NULL,기사명=NULL,기사운임구간=NULL,기사고유번호=NULL,차량번호=NULL,"
            S_SQL_UPDATE += "상태변경일시=" & GlobalState.SqlKeyword & ", "
            S_SQL_UPDATE += "청구운임=0,배차담당자번호=NULL,배차담당자명=NULL,배차시간=NULL "
            ' The 전표번호 > 0 condition makes a zero number match no row, because the warning above
            ' does not stop execution.
            S_SQL_UPDATE += "WHERE 전표번호=" & L_전표번호 & " AND 전표번호 > 0"
        Else
            S_SQL_UPDATE += "SET 조정금액1= NULL ,조정금액2= NULL , 출금금액= NULL, 입금금액= NULL , 매출금액= 0, 부가세= 0, "
            S_SQL_UPDATE += "상태변경시간='" & S_변경자아이디 & GlobalState.DatabaseName & "', 이전기사아이디='" & S_기사아이디는.Replace("'", "''") & "', "
            S_SQL_UPDATE += "배정시간=NULL,배차담당자번호=NULL,배차담당자명=NULL,배차시간=NULL "
            S_SQL_UPDATE += "WHERE 전표번호=" & L_전표번호 & " AND 전표번호 > 0"
        End If

        ' The notification and logging below run whatever row count the update reports.
        If ServerRegistry.Server01.ExecuteSQL(S_SQL_UPDATE) > 0 Then
        End If

        ItemNotifier.NotifyItems(S_변경자아이디)

        If S_배정픽업취소 = "기사배정픽업취소" Then
            RecordLoader.InsertLogEntry("차량정보", S_기사아이디는, GlobalState.DatabaseName, "기사화면 픽업예약취소 처리", L_전표번호, "픽업예약취소")
        Else
            RecordLoader.InsertLogEntry("차량정보", S_기사아이디는, GlobalState.DatabaseName, "콜배정 취소되었습니다", L_전표번호, "콜배정취소")
        End If

    End Sub

    ''' <summary>
    ''' Passes the given status word to the management form's cell double-click handler; any
    ''' exception from that handler is caught and shown as a message instead of propagating.
    ''' </summary>
    Private Sub OpenVoucherOnCellDoubleClick(rowIndex As Integer, columnIndex As Integer, statusText As String)
        Try
            Dim ofrm_0_0 As frm_0_0대리점관리자용 = Nothing
            For Each oForm As Form In Application.OpenForms
                If TypeOf oForm Is frm_0_0대리점관리자용 Then
                    ofrm_0_0 = CType(oForm, frm_0_0대리점관리자용)
                    Exit For
                End If
            Next
            If ofrm_0_0 Is Nothing Then
                MsgBox("전표화면이 오픈되어 있지 않습니다", MsgBoxStyle.Exclamation)
                Return
            End If
            ofrm_0_0.전표보기_셀더블클릭_처리(rowIndex, columnIndex, statusText)
        Catch ex As Exception
            MsgBox("(FrmMAIN) 전표보기_셀더블클릭_처리 처리 실패. " & ex.Message)
        End Try
    End Sub

    Private Sub OnGridMouseDown(sender As Object, e As MouseEventArgs)
        ' Any mouse press on the grid stops the refresh timer, and nothing in this method restarts
        ' it.
        GetRefreshTimer().Stop()
        If e.Button = MouseButtons.Right Then
            '아이템 클릭
            Dim ht = GroupCallGrid.HitTest(e.X, e.Y)
            '아이템 선택
            For Each mnuItem As ToolStripItem In GetContextMenuGrid().Items
                If TypeOf mnuItem Is ToolStripMenuItem Then
                    Dim mnuMenuItem As ToolStripMenuItem = mnuItem

                    ' Removing the handler before adding it keeps exactly one MouseEnter
                    ' subscription per item, however many times the menu is opened.
                    RemoveHandler mnuMenuItem.MouseEnter, AddressOf OnContextMenuItemMouseEnter
                    AddHandler mnuMenuItem.MouseEnter, AddressOf OnContextMenuItemMouseEnter
                End If
            Next

            ' Clicks on headers or empty space (RowIndex -1) select nothing and show no menu.
            If ht.RowIndex >= 0 Then
                GroupCallGrid.ClearSelection()
                GroupCallGrid.Rows(ht.RowIndex).Selected = True
                GetContextMenuGrid().Show(GroupCallGrid, New Point(e.X, e.Y))
            End If
        Else
        End If
    End Sub

    Private Sub OnGridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
        Else
            Return
        End If
        ' All six items are hidden first, so a source not listed below leaves the menu with none
        ' of them visible.
        GetMenuItemImport().Visible = False
        WaitingCallMenuItem().Visible = False
        GetMenuItemPaste().Visible = False
        GetMenuItemSelectAll().Visible = False
        GetMenuItemRefresh().Visible = False
        GetMenuItemExport().Visible = False

        Select Case _pollSourceText
            Case "그리드_대기콜설정"
                '보여~
                GetMenuItemPaste().Visible = False
                GetMenuItemSelectAll().Visible = False
                WaitingCallMenuItem().Visible = False
                GetMenuItemImport().Visible = False
                GetMenuItemRefresh().Visible = True
                GetMenuItemExport().Visible = True
            Case "grv_거래처별조회"
                '보여~
                GetMenuItemPaste().Visible = True
                GetMenuItemSelectAll().Visible = True
                GetMenuItemImport().Visible = False
                WaitingCallMenuItem().Visible = False
                GetMenuItemRefresh().Visible = False
                GetMenuItemExport().Visible = False
            Case "grv_전표조회"
                '보여~
                GetMenuItemImport().Visible = True
                WaitingCallMenuItem().Visible = True
                GetMenuItemPaste().Visible = False
                GetMenuItemSelectAll().Visible = False
                GetMenuItemRefresh().Visible = False
                GetMenuItemExport().Visible = False
        End Select
    End Sub

    Private Sub OnContextMenuItemMouseEnter(sender As Object, e As EventArgs)
        Dim mnuMenu = TryCast(sender, ToolStripMenuItem)
        If mnuMenu Is Nothing Then
            Return
        End If
        ' This stored text is what OnStatusMenuItemClick dispatches on when the click arrives.
        _driverAddressText = mnuMenu.Text
        Dim DC_기사 = mnuMenu.Name
        Select Case DC_기사
            Case "multi_기사보이기"
                ' The submenu is rebuilt on every hover from WaitingCallGrid, skipping the new-row
                ' placeholder. Each entry's Tag is the driver key, or 0 when the cell is DBNull or
                ' not numeric, and clicks go to OnDriverMenuItemClick.
                mnuMenu.DropDownItems.Clear()

                If WaitingCallGrid.RowCount > 0 Then
                    For Each item As DataGridViewRow In WaitingCallGrid.Rows
                        If item.IsNewRow Then Continue For
                        Dim 기사명 = item.Cells("기사명").Value.ToString
                        Dim 기사고유번호 As Long = 0

                        If Not IsDBNull(item.Cells("기사고유번호").Value) Then
                            Long.TryParse(item.Cells("기사고유번호").Value.ToString, 기사고유번호)
                        End If

                        Dim mnu = New ToolStripMenuItem(기사명)
                        mnu.Tag = 기사고유번호
                        AddHandler mnu.Click, AddressOf OnDriverMenuItemClick
                        mnuMenu.DropDownItems.Add(mnu)
                    Next
                End If
            Case "multi_기사변경"
                ' This item's submenu is only cleared here; no entries are added for it.
                mnuMenu.DropDownItems.Clear()
        End Select
    End Sub

End Class
End Namespace
