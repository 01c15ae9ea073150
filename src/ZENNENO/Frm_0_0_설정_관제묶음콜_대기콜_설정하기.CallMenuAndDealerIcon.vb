' Handles menu and grid actions on the group-call form and passes the chosen call to the dealer
' manager form. A cell click on GroupCallGrid saves that row's row_idx and call_state in
' _lastPollTicks and _pollSourceText. The menu handlers then find that row_idx in the dealer
' form's account grid and open a voucher there for the chosen state, so a cell must be clicked
' before a menu item does anything. The 배차 path first queries the dispatch name and id for the
' call key. The file also starts the poll timer, opens the dealer icon dialog and points Server23
' at the icon database.
Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits Form

    ''' <summary>
    ''' Copied into the global g_폼활성홧된번호 just before the icon dialog opens.
    ''' </summary>
    Dim _activeFormNumber As String

    ''' <summary>
    ''' Filled by the 배차 query in MenuItem_atCall_Click; only its first row is read.
    ''' </summary>
    Dim _destinationTable As DataTable
    ''' <summary>
    ''' Passed to GetDatatable together with _destinationTable for the 배차 query.
    ''' </summary>
    Dim _dataAdapter2 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Runs when a call menu item is clicked. The item's Text is the car number, which is used only
    ''' in the fallback message, and its Tag holds the call key. The branch is chosen by
    ''' _driverAddressText, not by the item.
    ''' </summary>
    Private Sub MenuItem_atCall_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim mnu_Item As ToolStripMenuItem ' 선택된 메뉴
        Dim ls_carno As String
        Dim ls_call_key As Long

        mnu_Item = DirectCast(sender, ToolStripMenuItem)
        ls_carno = mnu_Item.Text

        ' TryParse leaves 0 when the Tag is missing or not a whole number. For example, a Tag of
        ' "abc" gives key 0, which still goes into the 배차 query and slip.
        ls_call_key = 0
        If mnu_Item.Tag IsNot Nothing Then
            Long.TryParse(mnu_Item.Tag.ToString, ls_call_key)
        End If

        Dim find_carno As Boolean = False
        Dim find_carno_index As Integer = -1
        ' Finds the dealer form's grid row whose row_idx matches the one saved by the last
        ' GroupCallGrid cell click. The first match wins, and if there is no match the handler
        ' ends without doing anything.
        For i = 0 To My.Forms.frm_0_0대리점관리자용.GetAccountGrid().RowCount - 1
            If My.Forms.frm_0_0대리점관리자용.GetAccountGrid().Rows(i).Cells("row_idx").Value = _lastPollTicks Then
                find_carno = True
                find_carno_index = i
                Exit For
            End If
        Next

        If find_carno = False Then Exit Sub
        If My.Forms.frm_0_0대리점관리자용.GetAccountGrid().RowCount <= 0 Then Exit Sub

        ' Reached only after a matching row is found, and before any voucher is opened.
        Call 자료읽기_일시중지_설정()
        ' Most branches pass the found row index and column 8 to OpenVoucherOnCellDoubleClick with
        ' a state string; 접수 and 확정 pass _driverAddressText itself.
        Select Case _driverAddressText
            Case "접수"
                Dim e123 As New DataGridViewCellEventArgs(8, find_carno_index)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, _driverAddressText)

            Case "배차"
                Dim 기사dt As String = ""
                Dim 차량번호dt As String = ""
                Dim return_value As String = ""

                ' The query is built from resource strings with the call key concatenated into it.
                ' For example, key 1234 is placed between strings 500112 and 500142.
                return_value = return_value + StringTable.StringTable.GetResourceString(500038)
                return_value = return_value + StringTable.StringTable.GetResourceString(500080)
                return_value = return_value + StringTable.StringTable.GetResourceString(500112) & ls_call_key & StringTable.StringTable.GetResourceString(500142)

                Dim dt_new As New DataTable
                ' If the query fails or returns no rows, the driver name and vehicle id stay empty
                ' and the slip is still forwarded.
                If DataAccess2.ServerRegistry.Server01.GetDatatable(return_value, _dataAdapter2, _destinationTable) Then
                    If _destinationTable.Rows.Count > 0 Then
                        기사dt = _destinationTable.Rows(0).Item("dispatch_name").ToString.Trim
                        차량번호dt = _destinationTable.Rows(0).Item("dispatch_id").ToString.Trim
                    Else
                    End If
                Else
                End If

                Dim e456 As New DataGridViewCellEventArgs(8, find_carno_index)
                ' Unlike the other states, 배차 goes through ForwardSlipClick, which looks for an
                ' open dealer form.
                ForwardSlipClick(find_carno_index, 8, "배차", 기사dt, 차량번호dt, ls_call_key)

            Case "확정"
                Dim e133 As New DataGridViewCellEventArgs(8, find_carno_index)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, _driverAddressText)

            Case "운행"
                Dim e133 As New DataGridViewCellEventArgs(8, find_carno_index)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, "운행")

            Case "중도"
                Dim e133 As New DataGridViewCellEventArgs(8, find_carno_index)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, "중도")

            Case "도착"
                Dim e133 As New DataGridViewCellEventArgs(8, find_carno_index)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, "도착")

            Case "완료"
                Dim e133 As New DataGridViewCellEventArgs(8, find_carno_index)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, "완료")

            Case "취소"
                Dim e133 As New DataGridViewCellEventArgs(8, find_carno_index)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, "취소")

            Case "직접입력"
                Dim e133 As New DataGridViewCellEventArgs(8, find_carno_index)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500426))

            Case "전체"
                Dim e789 As New DataGridViewCellEventArgs(8, find_carno_index)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, "전체")

            ' This case label is read from the resource table at run time, so it matches only when
            ' that string equals _driverAddressText.
            Case StringTable.StringTable.GetResourceString(500496)
                Dim e789 As New DataGridViewCellEventArgs(8, find_carno_index)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500516))

            Case Else
                ' Any other state only shows a message with the car number.
                MsgBox(StringTable.StringTable.GetResourceString(500532) & ls_carno)

        End Select

    End Sub
    ''' <summary>
    ''' Forwards a slip action to the first open dealer manager form found in Application.OpenForms.
    ''' It passes the row index, column, state, driver name, vehicle id and call key unchanged. If
    ''' no instance is open, it asks the user to open that screen. Any exception from the call is
    ''' reported in a message box rather than thrown.
    ''' </summary>
    Private Sub ForwardSlipClick(i_idx As Integer, g_idx As Integer, str As String, str2 As String, str3 As String, str4 As Long)

        Try
            '아래에서 대리점꺼 열려있는지 찾아봄 
            Dim 대리점화면 As frm_0_0대리점관리자용 = Nothing
            For Each f As Form In Application.OpenForms
                If TypeOf f Is frm_0_0대리점관리자용 Then
                    '찾았다.
                    대리점화면 = DirectCast(f, frm_0_0대리점관리자용)
                    Exit For
                End If
            Next

            If 대리점화면 Is Nothing Then
                MsgBox("대리점화면을 열어주세요", vbExclamation)
                Exit Sub
            Else
                대리점화면.전표처리_클릭_처리(i_idx, g_idx, str, str2, str3, str4)
            End If

        Catch ex As Exception
            MsgBox("오더처리를 오픈중 오류" & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' The flag is set before the poll timer starts, so it is already true when the first tick can
    ''' run.
    ''' </summary>
    Public Sub 전표읽기_타이머시작()
        IsWebReady = True
        GetPollTimer().Start()
    End Sub
    Private Sub HandleGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        ' Clicks on a header row or header column give -1 indices and are ignored, so the saved
        ' selection keeps its previous value.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        ' These two fields are the selection that the menu handlers act on.
        _lastPollTicks = GroupCallGrid.Rows(e.RowIndex).Cells("row_idx").Value
        _pollSourceText = GroupCallGrid.Rows(e.RowIndex).Cells("call_state").Value.ToString
    End Sub

    ''' <summary>
    ''' Uses the same row lookup as MenuItem_atCall_Click, but chooses the branch by the menu item's
    ''' Name compared with resource strings. Each branch passes its own resource string as the
    ''' state, and the last one passes _driverAddressText. A Name that matches no case does nothing
    ''' after the pause call.
    ''' </summary>
    Private Sub HandleSubMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim mnu_Item As ToolStripMenuItem ' 선택된 메뉴
        Dim SI_cname As String  ' 선택된 메뉴명
        Dim SI_bname As String  ' 선택된 메뉴명

        mnu_Item = DirectCast(sender, ToolStripMenuItem)
        SI_cname = mnu_Item.Name
        SI_bname = mnu_Item.Text

        Dim find_carno As Boolean = False
        Dim find_carno_index As Integer = -1
        For i = 0 To My.Forms.frm_0_0대리점관리자용.GetAccountGrid().RowCount - 1
            If My.Forms.frm_0_0대리점관리자용.GetAccountGrid().Rows(i).Cells("row_idx").Value = _lastPollTicks Then
                find_carno = True
                find_carno_index = i
                Exit For
            End If
        Next

        If find_carno = False Then Exit Sub
        If My.Forms.frm_0_0대리점관리자용.GetAccountGrid().RowCount <= 0 Then Exit Sub

        Call 자료읽기_일시중지_설정()
        Select Case SI_cname

            Case StringTable.StringTable.GetResourceString(500716)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500732))

            Case StringTable.StringTable.GetResourceString(500752)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500768))

            Case StringTable.StringTable.GetResourceString(500788)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500804))

            Case StringTable.StringTable.GetResourceString(500820)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500836))

            Case StringTable.StringTable.GetResourceString(500852)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500868))

            Case StringTable.StringTable.GetResourceString(500884)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500900))

            Case StringTable.StringTable.GetResourceString(500916)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500932))

            Case StringTable.StringTable.GetResourceString(500948)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500960))

            Case StringTable.StringTable.GetResourceString(500972)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, StringTable.StringTable.GetResourceString(500984))

            Case StringTable.StringTable.GetResourceString(500992)
                OpenVoucherOnCellDoubleClick(find_carno_index, 8, _driverAddressText)

        End Select


    End Sub
    ''' <summary>
    ''' These handlers are empty, so wiring an event to them has no effect.
    ''' </summary>
    Private Sub NoOpHandlerOne(sender As Object, e As EventArgs)

    End Sub

    Private Sub NoOpHandlerTwo(sender As Object, e As EventArgs)

    End Sub

    Private Sub NoOpHandlerThree(sender As Object, e As EventArgs)

    End Sub

    Private Sub NoOpHandlerFour(sender As Object, e As EventArgs)

    End Sub

    Private Sub NoOpHandlerFive(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' The global is set before ShowDialog, which blocks until the dialog closes. The dealer icons
    ''' are then read again so that changes made in the dialog show up.
    ''' </summary>
    Private Sub OpenDealerIconDialog(sender As Object, e As EventArgs)
        AppGlobals.GlobalState.g_폼활성홧된번호 = _activeFormNumber

        My.Forms.FRM_0_0_2_아이콘등록.ShowDialog()
        대리점아이콘_읽어오기()

    End Sub
    'db 연결
    Public Sub DBconnection_아이콘대리점()

        '포트번호
        AppGlobals.GlobalState.sqlPort = 1433
        AppGlobals.GlobalState.sqlDatasource = ""

        ' The data source is put together from three resource strings and the system code from
        ' four. The port starts at 1433, the usual SQL Server port.
        AppGlobals.GlobalState.sqlDatasource = "" & StringTable.StringTable.GetResourceString(501006) & StringTable.StringTable.GetResourceString(501014) & StringTable.StringTable.GetResourceString(501022)

        AppGlobals.GlobalState.sqlSystem_CD = "" & StringTable.StringTable.GetResourceString(501032) & StringTable.StringTable.GetResourceString(501044) & StringTable.StringTable.GetResourceString(501060) & StringTable.StringTable.GetResourceString(501074)

        ' 포트번호 바뀌었을 경우
        If IO.File.Exists(StringTable.StringTable.GetResourceString(501084)) Then
            ' If the file named by resource 501084 exists, port 5606 replaces the default. This
            ' must happen before SetServer, which receives the port.
            AppGlobals.GlobalState.sqlPort = 5606
        End If

        ' The login id and password come from whatever the globals already hold; this method does
        ' not set them.
        DataAccess2.ServerRegistry.Server23.SetServer(AppGlobals.GlobalState.sqlDatasource, AppGlobals.GlobalState.sqlSystem_CD, AppGlobals.GlobalState.sqlID, AppGlobals.GlobalState.sqlPassword, AppGlobals.GlobalState.sqlPort)

    End Sub

End Class
End Namespace
