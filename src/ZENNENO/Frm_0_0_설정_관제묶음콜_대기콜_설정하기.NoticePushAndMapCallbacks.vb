' Lets an operator write a notice about a selected call, save it to the SMS history table and push
' an alert over MQTT. It also handles check-box selection in the waiting-call and group-call
' grids, and callbacks from an embedded map page. ShowPrimaryPanel or ShowSecondaryPanel must run
' first: the `_dispatchMode` each sets decides which group or receipt and which call id 공지신규전송
' writes. That method then calls 메세지Push, but only when the insert does not return -1.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports System.Threading
Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recipient shown by ShowSecondaryPanel and written into the history row when `_dispatchMode`
    ''' is 2.
    ''' </summary>
    Dim SecondaryCallId As String

    ''' <summary>
    ''' Cancels the notice: clears the label and text and hides the panel without saving anything.
    ''' </summary>
    Private Sub btn_삭제_Click(sender As Object, e As EventArgs)
        StatusLabel.Text = ""
        MessageContentBox.Text = ""
        MessagePanel.Visible = False
    End Sub

    Private Sub ShowSecondaryPanel(sender As Object, e As EventArgs)
        _dispatchMode = 2
        StatusLabel.Text = SecondaryCallId
        ' If the panel is 430 wide, this lines its right edge up with the third panel's right
        ' edge: with Left 800 and Width 200 the panel's Left becomes 800 - 230 = 570, so its right
        ' edge sits at 1000.
        MessagePanel.Left = GetMovablePanelThird.Left - (430 - GetMovablePanelThird.Width)
        MessagePanel.Visible = True
    End Sub

    Public Sub 공지신규전송()

        Dim tmp_status_문자1 As String = ""

        Dim tmpSQL As String
        ' The same timestamp value goes into the inserted row and into the pushed text, so both
        ' show the same time.
        Dim is_now = DataAccess2.ServerRegistry.Server01.GetSqlDateTime
        tmpSQL = ""
        tmpSQL = tmpSQL & "INSERT INTO [dbo].[t_sms_history](  [발신번호] " & vbNewLine
        tmpSQL = tmpSQL & "   ,[수신번호]  " & vbNewLine
        tmpSQL = tmpSQL & "   ,[발송내용]   " & vbNewLine
        If _dispatchMode = 1 Then
            tmpSQL = tmpSQL & "VALUES ('" & is_now & "'," & vbNewLine
            ' Single quotes are doubled in every interpolated value, so text such as it's stays
            ' inside its SQL literal.
            tmpSQL = tmpSQL & vbTab & "'" & Replace(SelectedCallGroup, "'", "''") & "'," & vbNewLine
            tmpSQL = tmpSQL & vbTab & "'" & Replace(Trim(SelectedCallId), "'", "''") & "'," & vbNewLine
            tmpSQL = tmpSQL & vbTab & "'" & Replace(MessageContentBox.Text, "'", "''") & "'" & vbNewLine

            tmpSQL = tmpSQL & vbTab & " )" & vbNewLine

            tmpSQL = tmpSQL & "        " & vbNewLine
            tmpSQL = tmpSQL & StringTable.StringTable.GetResourceString(504034)
            tmpSQL = tmpSQL & StringTable.StringTable.GetResourceString(504048)
            tmpSQL = tmpSQL & StringTable.StringTable.GetResourceString(504062) & Replace(SelectedCallGroup, "'", "''") & StringTable.StringTable.GetResourceString(504068)
            tmpSQL = tmpSQL & StringTable.StringTable.GetResourceString(504074)

            ' Keeps the name that the push looks up, taken from the same branch that built the
            ' SQL.
            tmp_status_문자1 = SelectedCallGroup
        Else
            tmpSQL = tmpSQL & "VALUES ( '" & is_now & "'," & vbNewLine
            tmpSQL = tmpSQL & vbTab & " '" & Replace(ReceiptNo, "'", "''") & "'," & vbNewLine
            tmpSQL = tmpSQL & vbTab & " '" & Replace(Trim(SecondaryCallId), "'", "''") & "'," & vbNewLine
            tmpSQL = tmpSQL & vbTab & " '" & Replace(MessageContentBox.Text, "'", "''") & "'" & vbNewLine

            tmpSQL = tmpSQL & vbTab & " )" & vbNewLine

            tmpSQL = tmpSQL & "" & vbNewLine
            tmpSQL = tmpSQL & StringTable.StringTable.GetResourceString(504162)
            tmpSQL = tmpSQL & StringTable.StringTable.GetResourceString(504176)
            tmpSQL = tmpSQL & StringTable.StringTable.GetResourceString(504190) & Replace(ReceiptNo, "'", "''") & StringTable.StringTable.GetResourceString(504196)
            tmpSQL = tmpSQL & StringTable.StringTable.GetResourceString(504202)

            tmp_status_문자1 = ReceiptNo
        End If


        ' A -1 result from ExecuteSQL means failure, and then no push is sent.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(tmpSQL) = -1 Then
            Exit Sub
        Else
        End If

        Call 메세지Push(is_now, tmp_status_문자1)

    End Sub


    Public Sub 메세지Push(ByVal s현재시간 As String, ByVal s_대리점명 As String)

        Dim DR_CENTER As SqlClient.SqlDataReader = Nothing

        Dim con As SqlClient.SqlConnection

        con = New SqlClient.SqlConnection

        ' From here any runtime error skips to the next statement, so a failed lookup or send
        ' neither stops the method nor reaches the caller.
        On Error Resume Next

        Dim strSQL As String
        Dim i_상점키 As Long
        ' Takes the lowest `no` among the tRentCar rows whose UCompany equals the given name.
        strSQL = "SELECT Top 1 no FROM tRentCar WHERE UCompany='" & Replace(s_대리점명, "'", "''") & "' Order By no asc"

        i_상점키 = Val(DataAccess2.ServerRegistry.Server01.GetOneValue(strSQL))

        ' Str puts a leading space before non-negative numbers, which Trim removes: 42 becomes "
        ' 42", then "42", giving the topic DESCenterPC_42.
        Dim is_상점키 = Trim(Str(i_상점키))

        ' Checks the connection up to six times and sleeps one second after each miss, so this
        ' call can block for about six seconds. The packet is sent afterwards whether or not a
        ' connection was seen.
        For tim = 0 To 5
            If Mqtt.Bridge.MqttService.ProCIDServerConnect = True Then
                Exit For
            End If
            System.Threading.Thread.Sleep(1000)
        Next


        Dim sDesPanelNo = "DESCenterPC_" & is_상점키

        Dim s_메세지 = "관리자님께서 " & s_대리점명 & "대리점에 " & s현재시간 & "시간에 공지사항을 전송하였습니다."

        Mqtt.Bridge.MqttService.Send_Packet_ProCIDServer(sDesPanelNo, s_메세지)

        DataAccess2.ServerRegistry.Server01.CloseReader(con, DR_CENTER)
    End Sub

    Private Sub ShowPrimaryPanel(sender As Object, e As EventArgs)
        _dispatchMode = 1
        StatusLabel.Text = SelectedCallId
        MessagePanel.Left = GetMovablePanelFirst.Left + 250
        MessagePanel.Visible = True
    End Sub

    Private Sub OnSubmitClick(sender As Object, e As EventArgs)
        If MessageContentBox.Text.Trim = "" Then
            MsgBox("전송을 하실 메세지를 입력하여 주십시요 !!!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Call 공지신규전송()

        ' The panel is cleared and hidden even when the insert failed, because 공지신규전송 reports no
        ' result.
        StatusLabel.Text = ""
        MessageContentBox.Text = ""
        MessagePanel.Visible = False
    End Sub

    Private Sub OnAssignRowClick(sender As Object, e As DataGridViewCellMouseEventArgs)

        ' Negative indices mean a header was clicked.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        ' Checks the clicked row so the assignment routine acts on it.
        WaitingCallGrid.Rows(e.RowIndex).Cells(0).Value = True

        ' The refresh timer is paused during assignment and started again afterwards, which also
        ' restarts its interval.
        GetRefreshTimer2.Stop()
        Call 선택전표_기사배정하기_20250631()
        GetRefreshTimer2.Start()

    End Sub

    Private Sub dtg_대기콜_CellClick(sender As Object, e As DataGridViewCellEventArgs)
        If (e.RowIndex >= 0 And e.ColumnIndex >= 0) = False Then Exit Sub


        ' Unless ShowAllDrivers is set, only clicks in the check-box column lead to a recount.
        If ShowAllDrivers = False Then
            If e.ColumnIndex <> 0 Then Exit Sub
        End If


        Call 대기콜_채크선택갯수_파악하기()

    End Sub

    Private Sub OnCheckBoxCellClick(sender As Object, e As DataGridViewCellEventArgs)
        Dim dcb As DataGridViewCheckBoxCell
        Dim 선택여부 As Boolean

        Dim data As DataGridView

        If (e Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0) = True Then Exit Sub

        ' With ShowAllDrivers set, a click on any cell of a row toggles that row's column-0 check
        ' box.
        If ShowAllDrivers = False Then
            If (e.ColumnIndex = 0) = False Then Exit Sub
        End If

        data = CType(sender, DataGridView)

        dcb = TryCast(data.Rows(e.RowIndex).Cells(0), DataGridViewCheckBoxCell)
        If (dcb Is Nothing) = True Then Exit Sub

        선택여부 = False
        ' Nothing or DBNull counts as unchecked, so the first click checks the row.
        If (Not dcb.Value Is Nothing AndAlso Not dcb.Value Is DBNull.Value) = True Then
            선택여부 = Convert.ToBoolean(dcb.Value)
        End If

        dcb.Value = Not 선택여부

        ' Commits the toggled value before the recount so the count sees it.
        data.CommitEdit(DataGridViewDataErrorContexts.Commit)
        data.EndEdit()

        Call 대기콜_채크선택갯수_파악하기()
    End Sub

    Private Sub OnCurrentCellDirtyChanged(sender As Object, e As EventArgs)
        ' Always works on GroupCallGrid, whichever grid raised the event.
        Dim dtg = GroupCallGrid

        If (dtg Is Nothing OrElse dtg.CurrentCell Is Nothing) = True Then Exit Sub
        If dtg.IsCurrentCellDirty = False Then Exit Sub


        Dim colIndex As Integer
        Dim rowIndex As Integer
        colIndex = dtg.CurrentCell.ColumnIndex
        rowIndex = dtg.CurrentCell.RowIndex
        If (colIndex < 0 OrElse rowIndex < 0) Then Exit Sub


        Dim checkCell As DataGridViewCheckBoxCell
        If ShowAllDrivers = False Then
            If (colIndex = 0 AndAlso TypeOf (dtg.CurrentCell) Is DataGridViewCheckBoxCell) = True Then
                ' Committing while the cell is dirty makes a check-box change take effect at once
                ' rather than when the cell loses focus.
                dtg.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        Else

            ' In this mode the commit happens whenever column 0 of the row holds a check box,
            ' whichever column is current.
            checkCell = TryCast(dtg.Rows(rowIndex).Cells(0), DataGridViewCheckBoxCell)
            If (checkCell Is Nothing) = False Then
                dtg.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ComVisible exposes these public methods to COM, so script in the hosted page can call them.
    ''' </summary>
    <ComVisible(True)>
    Public Class ScriptInterface

        Public Sub wwwCallBackCenterPos(sCenterLat As String, sCenterLng As String, sZoom As String)
            AppGlobals.GlobalState.Center_Lat = sCenterLat
            AppGlobals.GlobalState.Center_Lng = sCenterLng
            ' The zoom level is stored in the form's DefaultSlipContent field.
            My.Forms.Frm_0_0_설정_관제묶음콜_대기콜_설정하기.DefaultSlipContent = sZoom
        End Sub
        Public Sub wwwCallBackClick(sCenterLat As String, sCenterLng As String)
            ' The click coordinates are ignored; only pending window messages are processed.
            Application.DoEvents()
        End Sub
        Public Sub wwwCallBack(ByVal sdata As String)
            ' Both selections are cleared first, so a callback that fails to parse leaves no stale
            ' values behind.
            AppGlobals.GlobalState._____선택되어지는_구글맵_정보 = ""
            AppGlobals.GlobalState._____선택되어지는_구글맵_상점명 = ""
            If sdata <> "" Then

                Dim tmp_Location As String = ""
                Dim tmp_Address As String = ""

                Dim intNO As Integer

                ' The location is the text between "Location:" and "<Desc>", and the name is the
                ' text between "<Desc>" and "</Title>". For "Location: X<Desc>Shop</Title>" this
                ' gives "X" and "Shop". A missing or misordered marker leaves that part empty.
                Dim im1 As Integer = sdata.IndexOf("Location:")
                intNO = sdata.IndexOf("<Desc>")
                If im1 < 0 Or intNO <= im1 Then
                Else
                    Dim i As Integer = im1 + "Location:".Length
                    tmp_Location = sdata.Substring(i, intNO - (i)).Trim
                End If

                im1 = sdata.IndexOf("</Title>")
                If intNO < 0 Or im1 <= intNO Then
                Else
                    tmp_Address = sdata.Substring(intNO + "<Desc>".Length, (im1 - intNO) - "<Desc>".Length).Trim
                End If

                AppGlobals.GlobalState._____선택되어지는_구글맵_상점명 = tmp_Address

                AppGlobals.GlobalState._____선택되어지는_구글맵_정보 = ""

                Dim strPattern As String = "ParamRegEx"
                Dim ma As Match = Regex.Match(tmp_Location, strPattern)
                ' Only the first capture group of a match is kept; if there is no match, the info
                ' stays empty.
                If ma.Success Then
                    AppGlobals.GlobalState._____선택되어지는_구글맵_정보 = ma.Groups(1).Value
                End If
                ' Enables the form's timer so the store and driver selection runs on a later tick.
                ' This is reached only when the data is non-empty.
                My.Forms.Frm_0_0_설정_관제묶음콜_대기콜_설정하기.tim_지도클릭_상점기사선택.Enabled = True

            End If
        End Sub

        Public Sub wwwCallBackDragStart()

        End Sub
        Public Sub wwwCallBackDragEnd()

        End Sub

    End Class

    ''' <summary>
    ''' Holds default sizes of 150 for two screen elements.
    ''' </summary>
    Public Class 화면설정
        Public P_접수상태_Height As Integer = 150
        Public p_강제배차_Width As Integer = 150

    End Class
End Class
End Namespace
