Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Imports MediaPlayback
Imports App.Configuration

Namespace ZENNENO
Partial Public Class frm_1_메세지전송_240924
    Inherits System.Windows.Forms.Form

    Dim grcou_id As Long

    Public Sub MSG_CHT_PUSH들어온_메세지_DB읽기()
        Dim j As Integer
        Dim e As Long
        Dim sender_name As String
        Dim call_id As String

        Dim SQLC As String = ""

        On Error Resume Next

        _lastQuery = ""

        SQLC = ""
        SQLC = StringTable.StringTable.GetResourceString(1091072)
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1091382) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1091446)
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1091456)
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1091548)
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1091590) & GlobalState.room_cou_id & StringTable.StringTable.GetResourceString(1091624)
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1091634)
        If Not ServerRegistry.Server01.GetDatatable(SQLC, _pushAdapter, _pushMessageTable) Then
            MessageBox.Show("SELECT Error ")
            Exit Sub
        End If

        GetHistoryGrid().DataSource = _pushMessageTable
        j = GetHistoryGrid().RowCount

        If j < 1 Then
            Exit Sub
        Else

        End If
        call_id = ""
        sender_name = ""
        e = 0
        For i = 0 To GetHistoryGrid().RowCount - 1
            call_id = GetHistoryGrid().Rows(i).Cells.Item(2).Value.ToString.Trim
            sender_name = GetHistoryGrid().Rows(i).Cells.Item(4).Value.ToString.Trim
            GlobalState.room_cou_id = GetHistoryGrid().Rows(i).Cells.Item(0).Value
            e = GlobalState.room_cou_id

            If GlobalState.sound_off = 1 Then
            Else
                MciPlayer.DownloadAndPlay(GlobalState.sound_base_url & StringTable.StringTable.GetResourceString(1091712), StringTable.StringTable.GetResourceString(1091742))
            End If

            If GlobalState.tray_popup_off = 1 Then
                Continue For
            End If

            Dim frm_push_msg As TrayBoxForm = New TrayBoxForm(0, call_id, sender_name, e)
            frm_push_msg.Show()
            Application.DoEvents()

        Next

    End Sub

    Private Sub OnPollTick(ByVal sender As Object, ByVal e As EventArgs)
        GetRetryTimer().Stop()

        If GlobalState.cht_telemsg_start = True Then
            SelectedMessageId = GlobalState.cht_push_change_tray_goup_cou_id

            MSG_선택기사_해당MSG읽어_Grid에저장하기()

            Application.DoEvents()

            MSG_CHT_PUSH들어온_메세지_DB읽기()
            현재메시지_갯수확인하기()


            Exit Sub
        End If

        If GlobalState.cht_call_over = True Then
            GlobalState.cht_telemsg_start = True
            GlobalState.cht_call_over_status = 1
            GlobalState.cht_telemsg_start = True

            ShowDialog()
            Exit Sub

        End If
        MSG_CHT_PUSH들어온_메세지_DB읽기()

        현재메시지_갯수확인하기()

    End Sub

    Public Sub MSG_선택기사_해당MSG읽어_Grid에저장하기()
        GetCountLabel().Text = SelectedMessageId

        If SelectedMessageId = "단체방" Then
            MSG_Room_읽어오기_단체()
            If _groupRoomId = 0 Then
                MsgBox("Room Cou id ERROR 1 ", MsgBoxStyle.Critical)
                Exit Sub
            Else
                MSG_읽어표시하기_단체()
            End If
        Else
            GetCountLabel().Text = SelectedMessageId
            MSG_Room_읽어오기_개인(SelectedRecipient)
            If grcou_id = 0 Then
                MsgBox("grcou_id ERROR ", MsgBoxStyle.Critical)
                Exit Sub
            Else
                MSG_읽어표시하기_개인()
            End If
        End If

        If GetRecipientGrid().RowCount > 0 Then

            GetRecipientGrid().Rows(0).Selected = True

            GetPreviewBox().Text = GetRecipientGrid().Rows(0).Cells.Item(3).Value.ToString

        End If


    End Sub

    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As EventArgs)

        If GlobalState.cht_call_over_status = 1 Then

            GetMainTabs().SelectedIndex = 1
        End If

        GlobalState.cht_telemsg_start = False
        GlobalState.cht_call_over = False

        Me.Close()

    End Sub

    Private Sub OnGridCellContentClick2(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)

    End Sub

    Private Sub OnGridCellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)


    End Sub

    Private Sub OnOpenFolderClick(ByVal sender As Object, ByVal e As EventArgs)
        ' 파일 선택창 파일선택
        RecordLoader.OpenFolder(GetMessageListGrid(), My.Application.Info.DirectoryPath & "\File", True)
    End Sub

    Private Sub OnSelectionIdle(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnFormIdle(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnOpenGroupFolderClick(sender As Object, e As EventArgs)
        RecordLoader.OpenFolder(GetRecipientGrid(), StringTable.StringTable.GetResourceString(1092110), True)
    End Sub

    Private Sub OnSendClick(sender As Object, e As EventArgs)
        MSG_enter_작성된메세지_전송하기()
    End Sub

    Sub MSG_enter_작성된메세지_전송하기()
        If GetMessageInput().Text.Trim = "" Then Exit Sub

        If GetCountLabel().Text.Trim = "단체방" Then
            MSG_전송하기_단체()
            MSG_읽어표시하기_단체()
        Else
            MSG_전송하기_개인()
            MSG_읽어표시하기_개인()
        End If

        GetPreviewBox().Text = ""
        GetRecipientGrid().ClearSelection()
    End Sub

    Private Sub OnInputKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then ' ENTER KEY
            e.Handled = True
            MSG_enter_작성된메세지_전송하기()
        End If
    End Sub

    Private Sub OnInputIdle(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub OnMessageCellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Dim i_file_id As Int32
        Dim grcou_id As Long

        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

        선택_Clear하기()

        GetMessageListGrid().CurrentCell = GetMessageListGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)
        현재라인내용보여주기()

        On Error Resume Next
        InputBox.Text = GetMessageListGrid().CurrentRow.Cells.Item("comment").Value.ToString

        i_file_id = CInt(GetMessageListGrid().CurrentRow.Cells.Item("file_id").Value.ToString)
        _lastPollTicks = GetMessageListGrid().CurrentRow.Cells.Item("itc_postMessage_cou_id").Value

        If i_file_id > 0 Or GetMessageListGrid().CurrentRow.Cells.Item("file_org_name").Value.ToString <> "Notice" Then Exit Sub

        grcou_id = GetMessageListGrid().CurrentRow.Cells.Item(StringTable.StringTable.GetResourceString(1092200)).Value

        해당공지확인하기(grcou_id)

        GetMessageListGrid().CurrentRow.Cells.Item("receive_confirm").Value = 1
        GetMessageListGrid().CurrentRow.Cells.Item("receive_confirm_datetime").Value = "X"

        For i = 0 To 5
            GetMessageListGrid().CurrentRow.Cells(i).Style.BackColor = Color.White
        Next

    End Sub

    Private Sub OnFocusGridClick(sender As Object, e As EventArgs)
        GetMessageListGrid().Focus()
    End Sub

    Private Sub OnCellIdleClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Sub 선택_Clear하기()
        _allChecked = False

        AttachmentGrid.ClearSelection()

        For i As Integer = 0 To AttachmentGrid.RowCount - 1
            AttachmentGrid.Rows(i).Cells.Item(0).Value = _allChecked
        Next

    End Sub
    Private Sub OnCheckColumnMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        GetMessageListGrid().ClearSelection()
        If e.RowIndex < 0 Then Exit Sub


        If e.ColumnIndex = 0 Then

            If AttachmentGrid.Rows(e.RowIndex).Cells.Item(0).Value = True Then
                AttachmentGrid.Rows(e.RowIndex).Cells.Item(0).Value = False
            Else
                AttachmentGrid.Rows(e.RowIndex).Cells.Item(0).Value = True
            End If
        Else

            선택_Clear하기()
            AttachmentGrid.Rows(e.RowIndex).Cells.Item(0).Value = True
        End If

    End Sub


    Sub MSG_읽어표시하기_단체()
        Dim j As Integer

        Dim sender_name As String

        Dim SQLC As String = ""
        On Error Resume Next

        SQLC = ""
        Dim msg_time_before As String
        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            msg_time_before = StartDateMaskBox.Text + " 07:00:00"
        Else
            msg_time_before = StartDateMaskBox.Text + " 00:00:00"
        End If
        Dim msg_time_next As String = DateAdd("d", 1, EndDateMaskBox.Text) + " 09:00:00"

        On Error Resume Next
        SQLC = "SELECT  current_message_time [Message_Time]  , senders_id, sender_name    " + vbCrLf
        SQLC = SQLC + "       , CONVERT(VARCHAR(100),message,163)   as [message]    " + vbCrLf
        SQLC = SQLC + "       , room_cou_id   " + vbCrLf
        SQLC = SQLC + ", file_id, file_org_name, file_size, file_path    " + vbCrLf
        SQLC = SQLC + ", receive_confirm, CONVERT(VARCHAR(20),receive_confirm_datetime,120)   as [receive_confirm_datetime]    " + vbCrLf
        SQLC = SQLC + ", CONVERT(VARCHAR(16),current_message_time,20)   as [Message_Time]    " + vbCrLf

        SQLC = SQLC + ", receive_confirm_User_id, receive_confirm_User_name    " + vbCrLf

        SQLC = SQLC + "  FROM  ITC_postMessage WHERE room_cou_id = " & _groupRoomId & "" + vbCrLf
        SQLC = SQLC + "  and COMPANY_CODE = '" & Replace(GlobalState.DatabaseName, "'", "''") & "'" + vbCrLf

        SQLC = SQLC + "  AND ( current_message_time >= '" & Replace(msg_time_before, "'", "''") & "' " + vbCrLf
        SQLC = SQLC + " AND  current_message_time < '" & msg_time_next & "')" + vbCrLf
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1092858)

        If Not ServerRegistry.Server01.GetDatatable(SQLC, _chatAdapter, _chatTable) Then
            MessageBox.Show("SELECT Error ")
            Exit Sub
        End If

        GetRecipientGrid().DataSource = _chatTable
        GetRecipientGrid().Columns.Item(0).DefaultCellStyle.Format = "yyyy-MM-dd HH:mm"

        GetRecipientGrid().Columns.Item(3).Width = 370

        j = GetRecipientGrid().RowCount
        If j < 1 Then
            Exit Sub
        Else
        End If

        GetPreviewBox().Text = ""
        sender_name = ""
        _filterText = ServerRegistry.Server01.GetSqlDateTime2()

        SQLC = "UPDATE ITC_postMessage SET receive_confirm  = 1 " + vbCrLf
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1093050)
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1093064)
        SQLC = SQLC + " WHERE room_cou_id = " & _groupRoomId & StringTable.StringTable.GetResourceString(1093208)
        SQLC = SQLC + " AND COMPANY_CODE = '" & Replace(GlobalState.DatabaseName, "'", "''") & "'" + vbCrLf
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1093280)

        If ServerRegistry.Server01.ExecuteSQL(SQLC) = -1 Then Exit Sub

    End Sub

    Sub MSG_읽어표시하기_개인()
        Dim j As Integer
        Dim SQLC As String = ""
        On Error Resume Next

        SQLC = ""
        Dim msg_time_before As String
        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            msg_time_before = StartDateMaskBox.Text + " 07:00:00"
        Else
            msg_time_before = StartDateMaskBox.Text + " 00:00:00"
        End If
        Dim msg_time_next As String = DateAdd("d", 1, EndDateMaskBox.Text) + " 09:00:00"

        On Error Resume Next
        _lastQuery = ""
        SQLC = ""

        SQLC = "SELECT  current_message_time [Message_Time]  , senders_id, sender_name    " + vbCrLf
        SQLC = SQLC + "       , CONVERT(VARCHAR(100),message,163)   as [message]    " + vbCrLf
        SQLC = SQLC + "       , room_cou_id   " + vbCrLf
        SQLC = SQLC + ", file_id, file_org_name, file_size, file_path    " + vbCrLf
        SQLC = SQLC + ", receive_confirm, CONVERT(VARCHAR(20),receive_confirm_datetime,120)   as [receive_confirm_datetime]    " + vbCrLf
        SQLC = SQLC + ", CONVERT(VARCHAR(16),current_message_time,20)   as [Message_Time]    " + vbCrLf

        SQLC = SQLC + "  FROM  ITC_postMessage WHERE room_cou_id = " & grcou_id & "" + vbCrLf

        SQLC = SQLC & StringTable.StringTable.GetResourceString(1093734)

        SQLC = SQLC + "  AND ( current_message_time >= '" & Replace(msg_time_before, "'", "''") & "' " + vbCrLf
        SQLC = SQLC + " AND  current_message_time < '" & msg_time_next & "')" + vbCrLf
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1093960)


        If Not ServerRegistry.Server01.GetDatatable(SQLC, MessageDataAdapter, MessageTable) Then
            MessageBox.Show("SELECT Error ")
            Exit Sub
        End If

        GetRecipientGrid().DataSource = MessageTable
        GetRecipientGrid().Columns.Item(0).DefaultCellStyle.Format = "yyyy-MM-dd HH:mm"

        GetRecipientGrid().Columns.Item(3).Width = 370

        j = GetRecipientGrid().RowCount
        If j < 1 Then
            Exit Sub
        Else

        End If


        _filterText = ServerRegistry.Server01.GetSqlDateTime2()
        SQLC = "UPDATE ITC_postMessage SET receive_confirm  = 1 " + vbCrLf
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1094152)
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1094166)
        SQLC = SQLC + " WHERE room_cou_id = " & grcou_id & StringTable.StringTable.GetResourceString(1094310)

        SQLC = SQLC + " and COMPANY_CODE = '" & Replace(GlobalState.DatabaseName, "'", "''") & "'" + vbCrLf
        SQLC = SQLC & StringTable.StringTable.GetResourceString(1094382)

        If ServerRegistry.Server01.ExecuteSQL(SQLC) = -1 Then Exit Sub

    End Sub


    Private Sub OnLinkClicked(ByVal sender As Object, ByVal e As LinkClickedEventArgs)

        Dim linkUri As System.Uri = Nothing
        Dim linkText As String = e.LinkText.ToString()
        If linkText.StartsWith("www.", StringComparison.OrdinalIgnoreCase) Then linkText = "http://" & linkText
        If System.Uri.TryCreate(linkText, System.UriKind.Absolute, linkUri) AndAlso (linkUri.Scheme = System.Uri.UriSchemeHttp OrElse linkUri.Scheme = System.Uri.UriSchemeHttps OrElse linkUri.Scheme = System.Uri.UriSchemeMailto) Then
            Process.Start(linkUri.AbsoluteUri)
        End If

    End Sub

    Private Sub OnLabelIdle(sender As Object, e As EventArgs)

    End Sub


    Sub 기사읽어오기()
        Dim dong_damang_sql As String
        Dim sql As String

        On Error Resume Next

        If GlobalState.DatabaseName = "" Then
            Exit Sub
        End If

        AttachmentGrid.Columns(1).Name = "사무실명"


        dong_damang_sql = ""

        If GlobalState.mine_dongbu = True Then

            dong_damang_sql = " AND ( dong  = '" & Replace(GlobalState.mouse_dp_dong, "'", "''") & "'  )"

        End If

        sql = ""

        sql = " SELECT AA.exec_cou_id , AA.username AS  [대리운전사무실명] FROM exe_company  AA   " & vbCrLf
        sql = sql & " INNER JOIN  w_insert_logdata_grp BB ON AA.saupja_no = BB.saupja_no   " & vbCrLf
        sql = sql & StringTable.StringTable.GetResourceString(1094578) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1094612)
        sql = sql & StringTable.StringTable.GetResourceString(1094620)
        sql = sql & dong_damang_sql
        sql = sql & StringTable.StringTable.GetResourceString(1094656)


        If Not ServerRegistry.Server01.GetDatatable(sql, _courierAdapter, _courierTable) Then
            MessageBox.Show("수신할 사무실 Select 오류")
            Exit Sub

        End If

        RecipientGrid.DataSource = _courierTable

        If RecipientGrid.RowCount > 0 Then

        Else
            AttachmentGrid.Rows.Clear()

        End If

    End Sub

End Class
End Namespace
