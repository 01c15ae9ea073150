' Saves single store settings from the store-management form back to the database and switches
' panels on and off to match the form's controls. Each save method builds its statement in
' GlobalState.g_strSql and runs it with ServerRegistry.Database.ExecuteSQL, where a result of -1
' means failure. Most saves target the store held in the _selectedStoreId field. After a
' successful update they usually call 상점설정_변경_PUSH to send a change notice through MqttService and
' then write a log entry. On failure they show a message and return before the notice and the log.
Imports Microsoft.Office.Interop
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge
Imports App.Configuration
Imports DatePicking

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Updates one flag column of 상점D for every selected grid row. A parameter of 0 writes
    ''' 고객전화_입력의무 from _checkOneState, and 1 writes 선결제_호출하기 from _checkTwoState. The written value
    ''' is 1 only when the state field equals exactly 1; any other state, such as 2, writes 0.
    ''' </summary>
    Sub 상점_선택자료_Check항목만변경하기(ByVal I_변경종류0고객전화의무_1선결제호출의무 As Integer)

        ' With errors resumed, a failing line is skipped silently, so the explicit Err check below
        ' is the only place a failure changes the flow.
        On Error Resume Next


        Dim I_변경_체크여부 As Integer

        Dim J1 As Integer
        Dim J2 As Integer
        Dim Ga0 As Integer

        ' The row count is read once, before the loop starts.
        Ga0 = StoreGrid.RowCount


        Dim I As Integer
        Dim J As Integer
        Dim [In] As Integer

        Dim B As String
        Dim Ho As Integer


        For [In] = 0 To Ga0 - 1

            If StoreGrid.Rows([In]).Selected = True Then
                ' Val turns non-numeric text into 0, so a row with a non-numeric ID cell yields
                ' store ID 0.
                Err.Clear()
                B = StoreGrid.Rows([In]).Cells(StringTable.StringTable.GetResourceString(412476)).Value.ToString
                ' Err was cleared just before the read, so this test catches only a failure to
                ' read the ID cell, such as a missing column or an empty cell whose Value is
                ' Nothing, and that row is skipped.
                If Err.Number <> 0 Then Continue For
                ' The field is overwritten for each selected row, so after the loop it holds the
                ' ID of the last selected row. If no row is selected, it keeps its earlier value.
                _selectedStoreId = Val(B)

                I_변경_체크여부 = 0
                GlobalState.g_strSql = ""

                B = "update 상점D set "


                Select Case I_변경종류0고객전화의무_1선결제호출의무
                    Case 0
                        Ho = 0

                        If _checkOneState = 1 Then
                            Ho = 1
                        Else
                            Ho = 0
                        End If
                        B = B & " 고객전화_입력의무 =" & Ho & ""
                    Case 1
                        J1 = 0
                        If _checkTwoState = 1 Then
                            J1 = 1
                        Else
                            J1 = 0
                        End If
                        B = B & " 선결제_호출하기 =" & J1 & ""
                        ''선결제_호출하기
                End Select


                GlobalState.g_strSql = B & " where 상점_ID=" & _selectedStoreId

                ' A failure shows a message and the loop goes on to the next selected row, unlike
                ' the other save methods here, which return at once.
                If ServerRegistry.Database.ExecuteSQL(GlobalState.g_strSql) <> -1 Then
                Else
                    MsgBox("[상점_선택자료_Check항목만변경하기]업데이트 하는데 문제가 생겼습니다..", MsgBoxStyle.Critical)
                End If

            End If
        Next

        Dim XX As Long
        ' The last updated ID is kept across the reload and then put back, so the re-read that
        ' follows works on that store whatever the reload leaves in the field.
        XX = _selectedStoreId

        상점_기본자료읽기()
        _selectedStoreId = XX
        저장후_해당상점_다시읽어오기_20210223()

    End Sub

    Private Sub HandleFormEventOne(sender As Object, e As EventArgs)

    End Sub

    Private Sub SaveStoreNameChange(sender As Object, e As EventArgs)
        ' A resource text is stripped from the entered name. Both the name and StoreCode then have
        ' single quotes doubled so they fit inside quoted SQL literals.
        GlobalState.g_StoreName = Replace(NameTextBox.Text, StringTable.StringTable.GetResourceString(412678), "")
        GlobalState.g_strSql = StringTable.StringTable.GetResourceString(412684)
        GlobalState.g_strSql = GlobalState.g_strSql + StringTable.StringTable.GetResourceString(412726) + Replace(GlobalState.g_StoreName, "'", "''") + StringTable.StringTable.GetResourceString(412752)
        GlobalState.g_strSql = GlobalState.g_strSql + StringTable.StringTable.GetResourceString(412760) + Replace(StoreCode, "'", "''") + StringTable.StringTable.GetResourceString(412796)

        ' On failure the method returns before the text box is refreshed and before the log entry
        ' is written.
        If ServerRegistry.Database.ExecuteSQL(GlobalState.g_strSql) = -1 Then
            MsgBox("[SaveStoreNameChange]업데이트 하는데 문제가 생겼습니다..", MsgBoxStyle.Critical)
            Exit Sub
        Else
        End If

        ' Writes the cleaned name back so the box shows exactly what was saved.
        NameTextBox.Text = GlobalState.g_StoreName

        RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(412806), GlobalState.g_StoreName, StringTable.StringTable.GetResourceString(412826), StoreCode, 0, StringTable.StringTable.GetResourceString(412838))
        MsgBox(StringTable.StringTable.GetResourceString(412862), MsgBoxStyle.Critical)
    End Sub

    Public Sub 상점_자료엑셀저장()
        ' Exports the grid rows as CSV to a file under the application directory.
        RecordLoader.g_CSV_DoExport(StoreGrid, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(412884), True)
    End Sub

    Public Sub 상점_프로그램_종료점()

    End Sub

    ''' <summary>
    ''' Fills the GlobalState connection fields for the store database and hands them to
    ''' ServerRegistry.Server08.SetServer. 1433 is passed as the last argument.
    ''' </summary>
    Public Sub DB_대리점_영역_DB열기()
        GlobalState.g_상점용_SERVERNAME = 1433
        GlobalState.g_상점용_ip_address = StringTable.StringTable.GetResourceString(412900)
        GlobalState.g_상점용_DB경로 = Mid(StringTable.StringTable.GetResourceString(412908), 5, 4) + Mid(StringTable.StringTable.GetResourceString(412936), 1, 4)
        GlobalState.g_상점용_SERVERNAME = 1433
        GlobalState.g_상점용_ip_address = ""
        GlobalState.g_상점용_ip_address = StringTable.StringTable.GetResourceString(412956) + StringTable.StringTable.GetResourceString(412964) + StringTable.StringTable.GetResourceString(412972)
        GlobalState.g_상점용_DB경로 = StringTable.StringTable.GetResourceString(412982) + StringTable.StringTable.GetResourceString(412994) + StringTable.StringTable.GetResourceString(413010) + StringTable.StringTable.GetResourceString(413024)
        GlobalState.g_상점용_DB_사용자ID = StringTable.StringTable.GetResourceString(413034)
        GlobalState.g_상점용_DB_사용자_비밀번호 = StringTable.StringTable.GetResourceString(413056)
        ServerRegistry.Server08.SetServer(GlobalState.g_상점용_ip_address, GlobalState.g_상점용_DB경로, GlobalState.g_상점용_DB_사용자ID, GlobalState.g_상점용_DB_사용자_비밀번호, GlobalState.g_상점용_SERVERNAME)
    End Sub

    ''' <summary>
    ''' Set only while the handler itself reverts the checkbox, so that the CheckedChanged event
    ''' this raises returns at once instead of asking again.
    ''' </summary>
    Private _suppressConfirmCheck As Boolean

    ''' <summary>
    ''' Asks the user to confirm each change of DeliveryTimeSettingCheckBox. Yes saves the form
    ''' through 상점_자료저장하기_2017, and No flips the box back to its previous state.
    ''' </summary>
    Private Sub ConfirmCheckedChanged(sender As Object, e As EventArgs)

        If _suppressConfirmCheck Then Exit Sub

        Dim I_변경여부 As Boolean

        If DeliveryTimeSettingCheckBox.Checked = True Then
            I_변경여부 = MsgBox(StringTable.StringTable.GetResourceString(413090), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If I_변경여부 = True Then
                ' Setting Checked to the value it already has raises no CheckedChanged in
                ' WinForms, so this does not re-enter the handler.
                DeliveryTimeSettingCheckBox.Checked = True
                상점_자료저장하기_2017()
            Else
                ' Reverting the box raises CheckedChanged again, and the flag makes that nested
                ' call exit at the first check.
                _suppressConfirmCheck = True
                DeliveryTimeSettingCheckBox.Checked = False
                _suppressConfirmCheck = False
            End If
        Else
            I_변경여부 = MsgBox(StringTable.StringTable.GetResourceString(413202), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If I_변경여부 = True Then
                DeliveryTimeSettingCheckBox.Checked = False
                상점_자료저장하기_2017()
            Else
                _suppressConfirmCheck = True
                DeliveryTimeSettingCheckBox.Checked = True
                _suppressConfirmCheck = False
            End If
        End If

    End Sub


    Private Sub ShowDeliveryAreaSettings(sender As Object, e As EventArgs)
        frm_A_배달지역_설정_2025.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rejects store IDs below 1. The middle SQL fragment and the logged text B are both chosen by
    ''' _cardUseFlag, and the store ID is appended last as the where value.
    ''' </summary>
    Public Sub 상점_카드현금_호출시_금액필수_저장하기()
        If _selectedStoreId < 1 Then
            MsgBox("상점을 선택해 주세요..", MsgBoxStyle.Critical)
        Else
            GlobalState.g_strSql = StringTable.StringTable.GetResourceString(413340)

            Dim B As String
            If _cardUseFlag = 1 Then
                B = StringTable.StringTable.GetResourceString(413382)
                GlobalState.g_strSql = GlobalState.g_strSql + StringTable.StringTable.GetResourceString(413408)
            Else
                B = StringTable.StringTable.GetResourceString(413446)
                GlobalState.g_strSql = GlobalState.g_strSql + StringTable.StringTable.GetResourceString(413472)
            End If
            GlobalState.g_strSql = GlobalState.g_strSql + StringTable.StringTable.GetResourceString(413510) & _selectedStoreId

            If ServerRegistry.Database.ExecuteSQL(GlobalState.g_strSql) = -1 Then
                MsgBox("[상점_카드현금_호출시_금액필수_저장하기]업데이트 하는데 문제가 생겼습니다..", MsgBoxStyle.Critical)
                Exit Sub
            Else
            End If
            상점설정_변경_PUSH(_selectedStoreId)

            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(413540), B, StringTable.StringTable.GetResourceString(413566), GlobalState.SlipDate, 0, StringTable.StringTable.GetResourceString(413580))
        End If
    End Sub

    ''' <summary>
    ''' Sends a change notice for one store. The first argument is built from a resource prefix and
    ''' the agency ID, and the second from the store ID and the current time. Str$ puts a leading
    ''' space before positive numbers, which Trim removes; for example, Str$(15) gives " 15" and A1
    ''' becomes "15".
    ''' </summary>
    Public Sub 상점설정_변경_PUSH(ByVal L_해당_상점ID As Long)
        Dim DBcon As New SqlClient.SqlConnection
        Dim Result As SqlClient.SqlDataReader = Nothing

        Dim A1 As String

        A1 = Str$(L_해당_상점ID).Trim

        ' From here on, errors are ignored, including any failure of the append call.
        On Error Resume Next

        Dim B1 As String

        B1 = StringTable.StringTable.GetResourceString(413606) & Trim(Str$(GlobalState.g_AgencyId))
        Dim L1 As String
        Dim I As Integer

        L1 = StringTable.StringTable.GetResourceString(413628) & A1 & StringTable.StringTable.GetResourceString(413644) & Now() & StringTable.StringTable.GetResourceString(413658)
        For I = 0 To 5
            If MqttService.DB_Connection() = True Then
                Exit For
            End If
            System.Threading.Thread.Sleep(1000)
        Next
        Call MqttService.ALL_대리점_영역_DB_QUERY_APPEND(B1, L1)

        ServerRegistry.Database.CloseReader(DBcon, Result)

    End Sub

    Private Sub HandleFormEventTwo(sender As Object, e As EventArgs)

    End Sub

    Private Sub FormatMaskedInput(sender As Object, e As EventArgs)
        DatePickerHelper.PickDateIntoMaskedBox(BarcodeBox4, StringTable.StringTable.GetResourceString(413670))
    End Sub

    Private Sub OpenHelpLink(sender As Object, e As EventArgs)
        System.Diagnostics.Process.Start(StringTable.StringTable.GetResourceString(413698))
    End Sub

    Private Sub CallLimitChanged(sender As Object, e As EventArgs)
        Call 상점_콜제한표시여부확인하기()
    End Sub


    ''' <summary>
    ''' Chooses which panels to show from the text of CategoryComboBox2, matched against four
    ''' resource texts. The first shows only the banner. The second shows only the call-limit input,
    ''' at Left 205. The third shows both, with the input at Left 264. The fourth shows only the
    ''' detail panel. Any other text hides all three.
    ''' </summary>
    Public Sub 상점_콜제한표시여부확인하기()
        Dim A As String
        A = CategoryComboBox2.Text
        If A = StringTable.StringTable.GetResourceString(414006) Then
            BannerPanel.Visible = True
            P4_대리점_콜제한값입력.Visible = False
            DetailPanel.Visible = False

        ElseIf A = StringTable.StringTable.GetResourceString(414018) Then
            BannerPanel.Visible = False
            P4_대리점_콜제한값입력.Left = 205
            P4_대리점_콜제한값입력.Visible = True

            DetailPanel.Visible = False
        ElseIf A = StringTable.StringTable.GetResourceString(414030) Then
            BannerPanel.Visible = True
            P4_대리점_콜제한값입력.Visible = True
            P4_대리점_콜제한값입력.Left = 264

            DetailPanel.Visible = False
        ElseIf A = StringTable.StringTable.GetResourceString(414046) Then
            BannerPanel.Visible = False
            P4_대리점_콜제한값입력.Visible = False
            DetailPanel.Visible = True
            ' Val of empty or non-numeric text is 0, so an empty box or a 0 becomes 1.
            If Val(DiscountInput2.TextNoComma) < 1 Then DiscountInput2.Text = 1

        Else

            BannerPanel.Visible = False
            P4_대리점_콜제한값입력.Visible = False
            DetailPanel.Visible = False
        End If
        ' Lets the form handle pending messages so the visibility changes paint before the method
        ' returns.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' The three business-number boxes move focus forward on key events once their parts reach 3, 2
    ''' and 5 characters; the third part then passes focus to AddressBox.
    ''' </summary>
    Private Sub FocusNextOnFirstPart(sender As Object, e As KeyEventArgs)
        If BusinessNumber1Box.Text.Length > 2 Then
            BusinessNumber2Box.Focus()
        End If
    End Sub

    Private Sub FocusNextOnSecondPart(sender As Object, e As KeyEventArgs)
        If BusinessNumber2Box.Text.Length > 1 Then
            BusinessNumber3Box.Focus()
        End If
    End Sub

    Private Sub FocusNextOnThirdPart(sender As Object, e As KeyEventArgs)
        If BusinessNumber3Box.Text.Length > 4 Then
            AddressBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Has the same shape as the card/cash save above but uses different resource fragments. It has
    ''' no store-selection check, so it runs against whatever _selectedStoreId holds, including 0.
    ''' </summary>
    Public Sub 대리점_엑셀전송_여부저장하기_20171122()

        GlobalState.g_strSql = StringTable.StringTable.GetResourceString(414070)

        Dim B As String
        If _cardUseFlag = 1 Then
            B = StringTable.StringTable.GetResourceString(414112)
            GlobalState.g_strSql = GlobalState.g_strSql + StringTable.StringTable.GetResourceString(414138)
        Else
            B = StringTable.StringTable.GetResourceString(414176)
            GlobalState.g_strSql = GlobalState.g_strSql + StringTable.StringTable.GetResourceString(414202)
        End If
        GlobalState.g_strSql = GlobalState.g_strSql + StringTable.StringTable.GetResourceString(414240) & _selectedStoreId

        If ServerRegistry.Database.ExecuteSQL(GlobalState.g_strSql) = -1 Then
            MsgBox("[대리점_엑셀전송_여부저장하기_20171122]업데이트 하는데 문제가 생겼습니다..", MsgBoxStyle.Critical)
            Exit Sub
        Else
        End If

        상점설정_변경_PUSH(_selectedStoreId)

        RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(414270), B, StringTable.StringTable.GetResourceString(414296), GlobalState.SlipDate, 0, StringTable.StringTable.GetResourceString(414310))
    End Sub

    ''' <summary>
    ''' Has the same retry-then-append sequence as 상점설정_변경_PUSH, but builds both arguments from
    ''' different resource texts.
    ''' </summary>
    Public Sub 대리점엑셀_전송여부_변경_20171122(ByVal L_해당_상점ID As Long)
        Dim DBcon As New SqlClient.SqlConnection
        Dim Result As SqlClient.SqlDataReader = Nothing

        Dim A1 As String
        A1 = Str$(L_해당_상점ID).Trim

        On Error Resume Next

        Dim B1 As String

        Dim L1 As String
        Dim I As Integer
        B1 = StringTable.StringTable.GetResourceString(414336) & Trim(Str$(GlobalState.g_AgencyId))
        L1 = StringTable.StringTable.GetResourceString(414358) & A1 & StringTable.StringTable.GetResourceString(414374) & Now() & StringTable.StringTable.GetResourceString(414388)
        For I = 0 To 5
            If MqttService.DB_Connection() = True Then
                Exit For
            End If
            System.Threading.Thread.Sleep(1000)
        Next
        Call MqttService.ALL_대리점_영역_DB_QUERY_APPEND(B1, L1)

        ServerRegistry.Database.CloseReader(DBcon, Result)
    End Sub

    Private Sub HandleFormEventThree(sender As Object, e As EventArgs)

    End Sub


    Private Sub ShowDepositAccountOnLoad(sender As Object, e As EventArgs)
        상태에따라_입금계좌사용_보이기()

    End Sub

    ''' <summary>
    ''' Keeps DiscountLabel, NotesTextBox and UsePointFlag in step with DiscountCheckBox. Only the
    ''' checked branch refills the notes text from RequestNote; the unchecked branch leaves the
    ''' hidden text as it was.
    ''' </summary>
    Public Sub 상태에따라_입금계좌사용_보이기()


        If DiscountCheckBox.Checked = True Then
            DiscountLabel.Visible = True
            NotesTextBox.Visible = True
            NotesTextBox.Text = RequestNote
            UsePointFlag = 1
        Else
            DiscountLabel.Visible = False
            NotesTextBox.Visible = False
            UsePointFlag = 0
        End If


    End Sub


    Public Sub 상점_K_카드_사용신청하기()

        ' The global is written before the check, so it takes the form's value even when the check
        ' fails and the method returns.
        GlobalState.g_SelectedStoreId = _selectedStoreId

        ' Zero and negative IDs mean no store is selected.
        If GlobalState.g_SelectedStoreId <= 0 Then
            MsgBox("상점을 선택해 주세요..", MsgBoxStyle.Critical)
            Exit Sub
        End If
        상점_카드_KCP_KICC_KIS_신청하기()

    End Sub

End Class
End Namespace
