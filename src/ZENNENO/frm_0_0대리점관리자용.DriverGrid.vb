' Code behind a dealer-admin form's driver grid: it fills the region combo box from a database
' query, keeps the grid's 28 column widths in a text file beside the executable, and turns grid
' clicks into row toggling, selection or soft deletion of drivers. Event handlers mostly forward
' to shared routines such as 기사_기본자료읽기 and 기사_선택된_배달원자료_읽어오기, which reload or read grid data.
' State is shared through fields like _columnWidths3, _hasSelectedDriver and _isDeleting and
' through GlobalState flags, which the confirmation dialogs change before applying settings. It
' also publishes a "mainbusy" request over MQTT.
Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge
Imports DatePicking

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' When the office code is empty or "전체", this lists 대리점 names in order, filtered by
    ''' G_OFFICEKIND and, for one specific office code, by the current user. Otherwise the combo box
    ''' holds only the current DatabaseName.
    ''' </summary>
    Public Sub 기사_대리점읽어오기()
        Dim mySqlConnection As New SqlClient.SqlConnection
        Dim DR As SqlDataReader = Nothing
        Dim sSql As String

        Dim k As Integer
        Dim sVal As String


        ' The list is cleared first, so calling this again does not duplicate entries.
        comboBoxRegion.Items.Clear()

        If GlobalState.G_OFFICECODE = "" Or GlobalState.G_OFFICECODE = "전체" Then
            k = 0
            sSql = ""
            sSql = "select 대리점 "
            If GlobalState.G_OFFICEKIND = StringTable.StringTable.GetResourceString(602762) Or GlobalState.G_OFFICEKIND = StringTable.StringTable.GetResourceString(602774) Then
                sSql = sSql & StringTable.StringTable.GetResourceString(602794)
            Else
                ' Single quotes are doubled so the office kind stays inside the SQL string
                ' literal; the same is done for the user name below.
                sSql = sSql & StringTable.StringTable.GetResourceString(602890) & Replace(GlobalState.G_OFFICEKIND, "'", "''") & StringTable.StringTable.GetResourceString(602922)
            End If
            sSql = sSql & StringTable.StringTable.GetResourceString(602930)
            If GlobalState.G_OFFICECODE = StringTable.StringTable.GetResourceString(602974) Then
                sSql = sSql & StringTable.StringTable.GetResourceString(602982) & Replace(GlobalState.CurrentUser, "'", "''") & StringTable.StringTable.GetResourceString(603008)
            End If
            sSql = sSql & " order by 대리점 "
            Try
                ' The reader is closed on both the success and the exception path. After an error,
                ' the combo keeps whatever rows were added before it.
                ServerRegistry.Server01.GetReader(mySqlConnection, sSql, DR)
                Do Until DR.Read = False
                    ' Prefixing "" turns a DBNull column into an empty string instead of throwing.
                    sVal = "" & DR("대리점")
                    comboBoxRegion.Items.Add(sVal)
                Loop
                ServerRegistry.Server01.CloseReader(mySqlConnection, DR)
            Catch ex As Exception
                ServerRegistry.Server01.CloseReader(mySqlConnection, DR)
            End Try
        Else
            comboBoxRegion.Items.Add(GlobalState.DatabaseName)
        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked driver's data, then runs 기사_gicheck, which may close the form.
    ''' </summary>
    Private Sub OnDriverGridCellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        기사_선택된_배달원자료_읽어오기()
        기사_gicheck()

    End Sub


    ''' <summary>
    ''' Nothing is recorded while _dispatchFormReady is True. Otherwise the new width is stored and
    ''' all 28 widths are rewritten, so every resize saves the full set.
    ''' </summary>
    Private Sub OnGridColumnResized(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs)
        If _dispatchFormReady Then Exit Sub
        _columnWidths3(e.Column.Index) = gridResults.Columns(e.Column.Index).Width
        기사_GridSize저장하기()
    End Sub

    ''' <summary>
    ''' Applies stored widths for indices 0 to 27. A width under 20, such as 0 for an unread entry,
    ''' becomes 100. The grid needs at least 28 columns.
    ''' </summary>
    Public Sub 기사_dbg배달원관리size조정()
        Dim K As Integer
        For K = 0 To 27
            If _columnWidths3(K) < 20 Then _columnWidths3(K) = 100
            gridResults.Columns(K).Width = _columnWidths3(K)
        Next K
    End Sub

    ''' <summary>
    ''' Reads the widths in the same order 기사_GridSize저장하기 writes them. Because errors are ignored,
    ''' a missing file leaves each entry as it was, except that values under 20 become 100; an
    ''' all-zero array becomes all 100.
    ''' </summary>
    Public Sub 기사_GridSize읽어오기()

        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & "\DGSIZE4기사.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Dim k As Integer
        For k = 0 To 27
            Input(1, _columnWidths3(k))
            If (_columnWidths3(k) < 20) Then _columnWidths3(k) = 100
        Next k
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Write emits quoted, comma-separated values that Input reads back. File number 1 is also used
    ''' by the reader, so the two must not run at the same time.
    ''' </summary>
    Public Sub 기사_GridSize저장하기()

        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & "\DGSIZE4기사.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        Dim k As Integer

        For k = 0 To 27
            Write(1, _columnWidths3(k))
        Next k
        FileClose(1)

    End Sub

    ''' <summary>
    ''' G_NOWTABMOVE works as a countdown. Each call while it is positive decrements it and closes
    ''' the form, so a value of 2 becomes 1.
    ''' </summary>
    Public Sub 기사_gicheck()
        If GlobalState.G_NOWTABMOVE > 0 Then
            GlobalState.G_NOWTABMOVE = GlobalState.G_NOWTABMOVE - 1
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The selection overwrites the global DatabaseName, which 기사_대리점읽어오기 shows as the only entry
    ''' when a specific office code is set.
    ''' </summary>
    Private Sub comboBoxRegion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        GlobalState.DatabaseName = comboBoxRegion.Text

    End Sub

    Private Sub 기사_전체콜선택됨표시하기(ByVal sender As Object, ByVal e As System.EventArgs)

        기사_기본자료읽기()

    End Sub

    Private Sub OnMaskedTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        DatePickerHelper.PickDateIntoMaskedBox(maskedTextBoxDate, StringTable.StringTable.GetResourceString(603150))
    End Sub

    ''' <summary>
    ''' Replaces one specific key character with '}' before the control processes it.
    ''' </summary>
    Private Sub OnRemapKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If e.KeyChar = StringTable.StringTable.GetResourceString(603162) Then e.KeyChar = "}"c
    End Sub

    Private Sub OnShowSettingsClick2(sender As Object, e As EventArgs)
        My.Forms.SettingsForm.ShowDialog()
    End Sub


    ''' <summary>
    ''' For each row, a prefix is concatenated with one cell's text and passed to Val. Rows that
    ''' evaluate to 1 get a pink background in another column.
    ''' </summary>
    Private Sub OnGridCellMouseHighlight(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        Dim k As Integer

        For k = 0 To gridResults.RowCount - 1
            If Val(StringTable.StringTable.GetResourceString(603168) + gridResults.Rows(k).Cells(StringTable.StringTable.GetResourceString(603174)).Value.ToString) = 1 Then
                gridResults.Rows(k).Cells(StringTable.StringTable.GetResourceString(603186)).Style.BackColor = Color.LightPink
            End If
        Next k
        ' Clearing the selection keeps the selection color from hiding the pink cells.
        gridResults.ClearSelection()

    End Sub

    Private Sub OnReloadClick(sender As Object, e As EventArgs)
        기사_기본자료읽기()

    End Sub

    Private Sub OnDealerTextToggle(sender As Object, e As EventArgs)
        If ComboBox7.Text = "체크" Then
            Label8.Text = "사용"

        Else
            Label8.Text = "미사용"

        End If
    End Sub


    Private Sub OnExitClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()


    End Sub


    ''' <summary>
    ''' Waits up to six seconds, in one-second sleeps, for the MQTT connection, then publishes
    ''' whether or not it is connected. For example, code 123 with setting 1 gives topic
    ''' "mainbusy123" and payload {"topic":"mainbusy","a1":"c","a3":"123","a15":"1"}.
    ''' </summary>
    Public Sub 기사_전체콜현황보기PUSH(ByVal I_설정 As Integer)

        Dim sConn As New SqlConnection
        Dim DR As SqlDataReader = Nothing
        On Error Resume Next
        Dim pubnubtopic As String
        Dim nowdt As String
        Dim k As Integer
        Dim jsonString As String

        pubnubtopic = GlobalState.G_USERMAINBUSYCODE
        For k = 0 To 5
            If MqttService.is_Connected() Then Exit For
            Threading.Thread.Sleep(1000)

        Next k
        nowdt = Format(Now, "yyyy/MM/dd HH:mm:ss")

        pubnubtopic = ""
        jsonString = ""

        ' 기사 전체콜 보고싶 다고!!
        ' topic:mainbusy , a1 :  c ,  a3 : 대리점!!! ,  a15 : 설정
        pubnubtopic = "mainbusy" & GlobalState.G_USERMAINBUSYCODE
        jsonString = "{" & """topic"":""mainbusy""," & """a1"":""c""," & """a3"":""" & GlobalState.G_USERMAINBUSYCODE & """," & """a15"":""" & I_설정 & """" & "}"
        MqttService.publishMYmsg(pubnubtopic, jsonString)

        ServerRegistry.Server01.CloseReader(sConn, DR)
    End Sub

    ''' <summary>
    ''' If the user answers Yes, the new checkbox state is kept, G_NOWAPRTCODE is set to match (1 or
    ''' 0), and the state is applied through 기사_전체기사콜보기. If the user answers No, the checkbox and
    ''' the flag are restored and nothing is applied.
    ''' </summary>
    Private Sub OnAllCallsCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If CheckBox3.Checked = True Then
            If MsgBox("1년 전 콜내역은 지워집니다.   문제가 없나요?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBox3.Checked = True
                GlobalState.G_NOWAPRTCODE = 1
                기사_전체기사콜보기(1)
            Else
                CheckBox3.Checked = False
                GlobalState.G_NOWAPRTCODE = 0
            End If
        Else
            If MsgBox("전체콜을 볼수 없도록 변경하겠습니까?" & Chr(13) & Chr(10) & "단지, 콜내역이 작아질 뿐입니다.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBox3.Checked = False
                GlobalState.G_NOWAPRTCODE = 0
                기사_전체기사콜보기(0)
            Else
                CheckBox3.Checked = True
                GlobalState.G_NOWAPRTCODE = 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Val reads the text without commas and the result is rounded into an Integer. Any negative
    ''' value resets the box to "0".
    ''' </summary>
    Private Sub OnKeyUpClampValue(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim TmpLng As Integer

        TmpLng = 0

        TmpLng = Val(AmountInput5.TextNoComma)
        If TmpLng < 0 Then
            AmountInput5.Text = "0"
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Removes '-' and ')' after each key, while '(' is kept.
    ''' </summary>
    Private Sub OnKeyUpStripText(ByVal sender As Object, ByVal e As KeyEventArgs)
        HintTextBox.Text = Replace(HintTextBox.Text, "-", "")
        HintTextBox.Text = Replace(HintTextBox.Text, ")", "")
    End Sub


    Private Sub OnBranchTextToggle(ByVal sender As Object, ByVal e As System.EventArgs)
        If ComboBox5.Text = "체크" Then
            Label92.Text = "변경"
        Else
            Label92.Text = "미체크"
        End If
    End Sub

    ''' <summary>
    ''' Loads the query result into _dealerTable through _dataAdapter5 and binds it to the grid.
    ''' Column k, from 1 to LastLabelIndex, is copied into FieldLabels(k-1) and into
    ''' RegionComboBox4, and column 0 is skipped.
    ''' </summary>
    Public Sub 기사_항목읽기()
        Dim k As Integer
        Dim SQL As String

        Dim STR_RDNAME_1 As String

        STR_RDNAME_1 = ""

        SQL = StringTable.StringTable.GetResourceString(603726)
        SQL = SQL & StringTable.StringTable.GetResourceString(603940)
        SQL = SQL & StringTable.StringTable.GetResourceString(604120)
        SQL = SQL & StringTable.StringTable.GetResourceString(604174)
        SQL = SQL & StringTable.StringTable.GetResourceString(604198)
        SQL = SQL & StringTable.StringTable.GetResourceString(604218)
        SQL = SQL & StringTable.StringTable.GetResourceString(604236)
        SQL = SQL & StringTable.StringTable.GetResourceString(604252)

        If ServerRegistry.Server01.GetDatatable(SQL, _dataAdapter5, _dealerTable) = False Then
            Exit Sub
        End If

        gridResults.DataSource = _dealerTable

        RegionComboBox4.Items.Clear()
        ' If there are fewer columns than LastLabelIndex, the exception ends the loop silently and
        ' the final extra item is not added.
        Try
            For k = 1 To LastLabelIndex
                FieldLabels(k - 1) = gridResults.Columns(k).Name
                RegionComboBox4.Items.Add(FieldLabels(k - 1))
            Next k
            RegionComboBox4.Items.Add("((설치하자마자 오류 사상))")
        Catch ex As Exception
        End Try

        RegionComboBox4.Text = "한줄선택"

    End Sub

    Private Sub OnSelectAllClick(ByVal sender As Object, ByVal e As System.EventArgs)
        기사_전체기사선택20160328()

    End Sub

    ''' <summary>
    ''' Header clicks, which have an index of -1, are ignored. A click in column 0 toggles that
    ''' row's check value and re-checks the selection. A click in any other column resets the
    ''' selection flags, enables the panels, runs select-all, loads the driver, and then reselects
    ''' the clicked cell.
    ''' </summary>
    Private Sub OnGridCellClickSelect(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)

        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        gridResults.CurrentCell = gridResults.Rows(e.RowIndex).Cells(e.ColumnIndex)

        If e.ColumnIndex = 0 Then
            If gridResults.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True Then
                gridResults.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False
            Else
                gridResults.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
            End If
            기사_선택영역점검하기20141103()
        Else

            _hasSelectedDriver = False
            _allDriversSelected = True
            FooterPanel.Enabled = True
            Panel12.Enabled = True
            MainPanel.Enabled = True

            기사_전체기사선택20160328()
            기사_선택된_배달원자료_읽어오기()
            gridResults.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
        End If


        ' When G_ARP_SERVER is set, StoreComboBox is disabled again after every click.
        If GlobalState.G_ARP_SERVER = True Then
            StoreComboBox.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' This acts only when focus has moved to StoreComboBox, no deletion is running, and a driver
    ''' is selected. Each selected row whose code is above 1 gets 배달원사용여부=1, the store text in 버지이름,
    ''' and a negated code, so 57 becomes -57. Codes of 1 or less are skipped.
    ''' </summary>
    Private Sub OnGridLeaveDelete(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim k As Integer
        Dim tempBKItem1 As Integer

        If StoreComboBox.Focused = True Then
        Else
            Exit Sub
        End If

        If _isDeleting = True Then Exit Sub
        If gridResults.SelectedRows.Count > 0 And _hasSelectedDriver = True Then
            If MsgBox("선택하신 자료를 삭제합니다." & Chr(13) & Chr(10) & "계속 할까요?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' _isDeleting blocks re-entry while the loop and its message boxes run. It is
                ' cleared at the end of every path that gets past the guard.
                _isDeleting = True
                On Error Resume Next
                For k = 0 To gridResults.RowCount - 1
                    If gridResults.Rows(k).Selected = True Then

                        tempBKItem1 = 0
                        _selectedDriverId2 = Val(gridResults.Rows(k).Cells(StringTable.StringTable.GetResourceString(604358)).Value.ToString)

                        If _selectedDriverId2 > 1 Then
                            GlobalState.IT_STR_SQL = "update 배달원 set 배달원사용여부=1,버지이름='" & Replace(StoreComboBox.Text, "'", "''") & "',"
                            GlobalState.IT_STR_SQL = GlobalState.IT_STR_SQL & "배달원코드=" & Val(gridResults.Rows(k).Cells(StringTable.StringTable.GetResourceString(604358)).Value.ToString) * -1
                            GlobalState.IT_STR_SQL = GlobalState.IT_STR_SQL & " where 배달원코드=" & _selectedDriverId2

                            ' A return of -1 counts as failure. The loop then continues with the
                            ' next selected row.
                            If ServerRegistry.Server01.ExecuteSQL(GlobalState.IT_STR_SQL) = -1 Then
                                db_close()
                                MsgBox("기사자료 삭제에 실패하였습니다")
                            End If
                        End If
                    End If
                Next k
            End If
            기사_기본자료읽기()
        End If
        _isDeleting = False
    End Sub

    ''' <summary>
    ''' Uses the same confirm-or-revert pattern as the all-calls checkbox, with IT_INT_픽업강제콜 as the
    ''' flag and 기사_픽업강제여부_저장하기 applying the accepted value.
    ''' </summary>
    Private Sub OnPickupForceCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If checkBoxActive.Checked Then
            If MsgBox("픽업콜 강제보기로 변경하겠습니까?" & Chr(13) & Chr(10) & "배달원 전원의 콜내역이 세팅됩니다." & Chr(13) & Chr(10) & "변경에는 몇시간이 소요됩니다.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                checkBoxActive.Checked = True
                GlobalState.IT_INT_픽업강제콜 = 1

                기사_픽업강제여부_저장하기(1)
            Else
                checkBoxActive.Checked = False
                GlobalState.IT_INT_픽업강제콜 = 0
            End If
        Else
            If MsgBox("픽업콜을 볼수 없도록 변경하겠습니까?" & Chr(13) & Chr(10) & "단지, 콜내역이 작아질뿐입니다.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                checkBoxActive.Checked = False
                GlobalState.IT_INT_픽업강제콜 = 0
                기사_픽업강제여부_저장하기(0)
            Else
                checkBoxActive.Checked = True
                GlobalState.IT_INT_픽업강제콜 = 1
            End If
        End If
    End Sub

End Class
End Namespace
