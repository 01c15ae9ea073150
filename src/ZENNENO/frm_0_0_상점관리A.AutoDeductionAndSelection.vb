' Store-management form logic for one store: it sends store-change notifications over MQTT, shows
' or hides auto-deduction option panels from combo selections, and confirms and saves the
' new-address setting. It also switches between the two service screens, points a secondary server
' connection at fixed settings and starts card requests for the selected store. The rest manages
' the store grid: right-click targeting, select-all or clear-all toggling that blanks and locks
' the edit form, and loading grid data and field labels. Shared form fields such as
' _selectedStoreId, _allSelected and _allSelected2 carry state between these handlers, and
' GlobalState carries the SQL text and settings.
Imports System.Data.SqlClient
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports Mqtt.Bridge
Imports StringTable.StringTable

Namespace ZENNENO
    Partial Public Class frm_0_0_상점관리A
        Inherits System.Windows.Forms.Form

        '===============================================================
        '----------------------------------------------------
        '----------------------------------------------------
        '----------------------------------------------------
        '----------------------------------------------------
        '===============================================================

        Public Sub 상점_상점변경PUSH발송하기xxx()
            Dim conn As SqlConnection
            Dim reader As SqlDataReader = Nothing
            conn = New SqlConnection()
            ' Any statement that fails is skipped and execution continues; if GetReader fails,
            ' reader stays Nothing and the loop guard below ends the method without publishing.
            On Error Resume Next
            GlobalState.SqlText = StringTable.StringTable.GetResourceString(411314)
            ' Single quotes in StoreCode are doubled so the code stays inside the SQL string
            ' literal, e.g. O'K becomes O''K.
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(411366) & Replace(StoreCode, "'", "''") & StringTable.StringTable.GetResourceString(411398)
            ServerRegistry.Server01.GetReader(conn, GlobalState.SqlText, reader)
            Dim target As String
            ' The timestamp is taken once before the loop, so every message in one call carries
            ' the same send time.
            Dim sentAt As String = Format(Now, StringTable.StringTable.GetResourceString(411406))
            While reader IsNot Nothing AndAlso reader.Read()
                ' Prefixing "" turns a DBNull into an empty string; Str renders a number with a
                ' leading sign space (42 becomes " 42") and Trim strips it.
                target = Trim(Str("" & reader(StringTable.StringTable.GetResourceString(411448))))
                Dim message, topic As String
                ' Up to six connection checks with a one-second sleep after each miss, so each row
                ' can wait about six seconds; publishing below happens whether or not the
                ' connection came up.
                For retry As Integer = 0 To 5
                    If MqttService.IsConnected() Then
                        Exit For
                    End If
                    System.Threading.Thread.Sleep(1000)
                Next
                ' The topic and payload both embed the target read from the current row, so each
                ' row gets its own topic.
                topic = StringTable.StringTable.GetResourceString(411458) & target
                message = StringTable.StringTable.GetResourceString(411480) & target & StringTable.StringTable.GetResourceString(411500) & sentAt & StringTable.StringTable.GetResourceString(411512)
                MqttService.Publish(topic, message)
            End While
            ServerRegistry.Server01.CloseReader(conn, reader)
        End Sub

        ''' <summary>
        ''' Both combo-change handlers only forward to the matching visibility check, so the checks
        ''' can also be called directly after loading data.
        ''' </summary>
        Private Sub OnMonthlyDeductChanged(sender As Object, e As EventArgs)
            상점_월자동차감설정확인()
        End Sub

        Private Sub OnDailyDeductChanged(sender As Object, e As EventArgs)
            상점_일자동차감설정확인()
        End Sub

        ''' <summary>
        ''' Shows FooterPanel2 only while GetFilterCombo's text exactly equals one resource string;
        ''' any other text, including empty, hides it.
        ''' </summary>
        Public Sub 상점_월자동차감설정확인()
            Dim selected As String = GetFilterCombo.Text
            If selected = StringTable.StringTable.GetResourceString(411524) Then
                FooterPanel2.Visible = True
            Else
                FooterPanel2.Visible = False
            End If
        End Sub

        ''' <summary>
        ''' The same exact-text rule as the monthly check, applied to GetCategoryCombo and
        ''' GetItemPanel.
        ''' </summary>
        Public Sub 상점_일자동차감설정확인()
            Dim selected As String = GetCategoryCombo.Text
            If selected = StringTable.StringTable.GetResourceString(411538) Then
                GetItemPanel.Visible = True
            Else
                GetItemPanel.Visible = False
            End If
        End Sub

        Private Sub OnMonthlyDeductSecondaryChanged(sender As Object, e As EventArgs)
            상점_월자동차감설정확인_A()
        End Sub

        Private Sub OnDailyDeductSecondaryChanged(sender As Object, e As EventArgs)
            상점_일자동차감설정확인_A()
        End Sub

        ''' <summary>
        ''' Secondary monthly variant: GetFilterBox's text decides whether GetActionPanel is
        ''' visible.
        ''' </summary>
        Public Sub 상점_월자동차감설정확인_A()
            Dim selected As String = GetFilterBox.Text
            If selected = StringTable.StringTable.GetResourceString(411552) Then
                GetActionPanel.Visible = True
            Else
                GetActionPanel.Visible = False
            End If
        End Sub

        ''' <summary>
        ''' Secondary daily variant: GetTypeBox's text decides whether GetDetailPanel2 is visible.
        ''' </summary>
        Public Sub 상점_일자동차감설정확인_A()
            Dim selected As String = GetTypeBox.Text
            If selected = StringTable.StringTable.GetResourceString(411566) Then
                GetDetailPanel2.Visible = True
            Else
                GetDetailPanel2.Visible = False
            End If
        End Sub

        ''' <summary>
        ''' Asks for confirmation in the direction the checkbox has just moved; Yes keeps the new
        ''' state and saves it, while No puts the checkbox and GlobalState.UseNewAddress back
        ''' without saving.
        ''' </summary>
        Private Sub OnNewAddressToggleClicked(sender As Object, e As EventArgs)
            Dim savedStoreId As Long
            If TaxCheckBox.Checked Then
                If MsgBox(StringTable.StringTable.GetResourceString(411580), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    TaxCheckBox.Checked = True
                    GlobalState.UseNewAddress = 1
                    상점_신주소_사용여부_저장하기20160211()
                Else
                    TaxCheckBox.Checked = False
                    GlobalState.UseNewAddress = 0
                End If
            Else
                If MsgBox(StringTable.StringTable.GetResourceString(411736), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    TaxCheckBox.Checked = False
                    GlobalState.UseNewAddress = 0
                    상점_신주소_사용여부_저장하기20160211()
                Else
                    TaxCheckBox.Checked = True
                    GlobalState.UseNewAddress = 1
                End If
            End If
            ' The store id is kept across the base-data reload and then restored, so the re-read
            ' that follows targets the same store the user was editing.
            savedStoreId = _selectedStoreId
            상점_기본자료읽기()
            _selectedStoreId = savedStoreId
            저장후_해당상점_다시읽어오기_20210223()
        End Sub

        ''' <summary>
        ''' Builds an UPDATE from resource fragments: UseNewAddress 1 selects one SET fragment and
        ''' log text, and any other value selects the other. It runs on Server01 and then records a
        ''' log entry for StoreCode.
        ''' </summary>
        Public Sub 상점_신주소_사용여부_저장하기20160211()
            GlobalState.SqlText = StringTable.StringTable.GetResourceString(411894)
            Dim changeText As String
            If GlobalState.UseNewAddress = 1 Then
                GlobalState.SqlText &= StringTable.StringTable.GetResourceString(411936)
                changeText = StringTable.StringTable.GetResourceString(411970)
            Else
                GlobalState.SqlText &= StringTable.StringTable.GetResourceString(411976)
                changeText = StringTable.StringTable.GetResourceString(412010)
            End If
            ' The same quote-doubling as the push routine protects the store-code literal.
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(412016) & Replace(StoreCode, "'", "''") & StringTable.StringTable.GetResourceString(412052)
            ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText)
            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(412062), changeText, StringTable.StringTable.GetResourceString(412082), StoreCode, 0, StringTable.StringTable.GetResourceString(412096))
        End Sub

        Private Sub OnDataGridMouseDown(sender As Object, e As MouseEventArgs)
        End Sub

        Private Sub OnDataGridMouseUp(sender As Object, e As MouseEventArgs)
        End Sub

        Private Sub OnServiceTypeChanged(sender As Object, e As EventArgs)
            ' The exact service-type text picks one of the two screen layouts; base data is
            ' reloaded either way so the grid matches the layout.
            If SupplierCombo.Text = StringTable.StringTable.GetResourceString(412116) Then
                상점_심부름_화면세팅20160811()
            Else
                상점_배달_화면세팅20160811()
            End If
            상점_기본자료읽기()
        End Sub

        Public Sub 상점_DB_가상계좌열기()
            ' 1433 is SQL Server's standard TCP port.
            GlobalState.DbPort = 1433
            GlobalState.DbServer = StringTable.StringTable.GetResourceString(412130)
            Dim namePart1 As Object = StringTable.StringTable.GetResourceString(412138)
            Dim namePart2 As Object = StringTable.StringTable.GetResourceString(412166)
            GlobalState.DbName = Mid(namePart1, 5, 4) & Mid(namePart2, 1, 4)
            GlobalState.DbPort = 1433
            GlobalState.DbServer = ""
            Dim serverPart1 As Object = StringTable.StringTable.GetResourceString(412186)
            Dim serverPart2 As Object = StringTable.StringTable.GetResourceString(412194)
            Dim serverPart3 As Object = StringTable.StringTable.GetResourceString(412202)
            GlobalState.DbServer = serverPart1 & serverPart2 & serverPart3
            Dim dbPart1 As Object = StringTable.StringTable.GetResourceString(412212)
            Dim dbPart2 As Object = StringTable.StringTable.GetResourceString(412224)
            Dim dbPart3 As Object = StringTable.StringTable.GetResourceString(412240)
            Dim dbPart4 As Object = StringTable.StringTable.GetResourceString(412254)
            GlobalState.DbName = dbPart1 & dbPart2 & dbPart3 & dbPart4
            GlobalState.DbUser = StringTable.StringTable.GetResourceString(412264)
            GlobalState.DbPassword = StringTable.StringTable.GetResourceString(412286)
            ' Only the values in GlobalState at this point reach Server11; later queries on
            ' Server11 use this server, database and login.
            ServerRegistry.Server11.SetServer(GlobalState.DbServer, GlobalState.DbName, GlobalState.DbUser, GlobalState.DbPassword, GlobalState.DbPort)
        End Sub

        Private Sub OnCardRegistrationRequested(sender As Object, e As EventArgs)
            ' The request mode and store id are passed through GlobalState to the card routine
            ' instead of as arguments.
            GlobalState.CardRequestMode = 2
            GlobalState.CardRequestStoreId = _selectedStoreId
            ' A store id of zero or less means no store is selected, so no request is started.
            If GlobalState.CardRequestStoreId <= 0 Then
                Exit Sub
            End If
            상점_카드_KCP_KICC_KIS_신청하기()
        End Sub

        Private Sub OnCardUsageRequested(sender As Object, e As EventArgs)
            상점_K_카드_사용신청하기()
        End Sub

        Private Sub OnGridCellRightClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim cell As DataGridViewCell
            ' Header cells report index -1, so clicks on headers are ignored.
            If e.RowIndex = -1 Or e.ColumnIndex = -1 Then
            Else
                If Not (e.Button = MouseButtons.Right) Then
                    Exit Sub
                End If
                ' Late-bound CallByName on the sender reaches the row and cell through property
                ' names from the string table; the resulting cell becomes the current cell of
                ' GetStoreGrid, so a right-click moves the focus before any context action.
                Dim row As Object = CallByName(sender, StringTable.StringTable.GetResourceString(412320), CallType.Get, e.RowIndex)
                cell = CallByName(row, StringTable.StringTable.GetResourceString(412332), CallType.Get, e.ColumnIndex)
                GetStoreGrid.CurrentCell = cell
            End If
        End Sub

        Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
            ' Keys.ProcessKey is the code sent while an input method editor is composing; those
            ' presses are ignored.
            If e.KeyCode = Keys.ProcessKey Then
            Else
                _allSelected2 = False
                ' Setting _allSelected to True makes the toggle below take its clear-all branch:
                ' it flips the flag to False, enables the edit controls again and unchecks every
                ' row, because -1 matches no row index.
                _allSelected = True
                상점_전체선택_또는_전체취소_20160706(-1)
                상점_선택된_상점자료_읽어오기()
                ' After the selected store's data is reloaded, the current row is highlighted
                ' again, since the clear-all loop deselected it.
                GetStoreGrid.CurrentRow.Selected = True
            End If
        End Sub

        Private Sub OnFormLoadUnused(sender As Object, e As EventArgs)
        End Sub

        Private Sub OnFormShownUnused(sender As Object, e As EventArgs)
        End Sub

        ''' <summary>
        ''' Prepares the form for multi-row editing: per-store controls are disabled and blanked,
        ''' the registration date is set to now and the title fields show StoreCode. NameBox stays
        ''' enabled with a light red background, and SelectedEditMode is reset to 0.
        ''' </summary>
        Public Sub 상점_선택수정일경우다른항목지우기()
            DeletePictureBox.Enabled = False
            FooterPanel.Enabled = False
            GetDetailPanel3.Enabled = False
            GetFooterLabel.Enabled = False
            GetSortCombo.Enabled = False
            GetSupplierCombo.Enabled = False
            GetSaveButton.Enabled = False
            GetCodeLabel3.Enabled = False
            DiscountCheckBox.Enabled = False
            GetDiscountLabel.Visible = False
            NotesTextBox.Visible = False
            GetFooterLabel.Text = ""
            CType(GetQuantityInput4, TextBox).Text = ""
            GetNameTextBox3.Text = ""
            NameBox.Text = ""
            NameBox.Enabled = True
            NameBox.BackColor = Color.FromArgb(255, 230, 230)
            CodeBox.Text = ""
            MobilePhoneInput.Text = ""
            PhoneInput.Text = ""
            GetRegistrationDateBox.Text = Format(Now, StringTable.StringTable.GetResourceString(412346))
            UnitCombo.Text = StringTable.StringTable.GetResourceString(412370)
            AddressBox.Text = ""
            GetSearchBox3.Text = ""
            OptionCheckBox.Checked = False
            TitleLabel.Text = StoreCode
            GetSortCombo3.Text = StoreCode
            GetNameTextBox.Text = ""
            GetDescriptionBox.Text = ""
            GetPriceTextBox.Text = ""
            ExtraInfoTextBox.Text = ""
            NoteBox.Text = ""
            GetCommentTextBox.Text = ""
            GetMemoTextBox.Text = ""
            NameTextBox2.Text = ""
            CodeTextBox.Text = ""
            GetKeywordTextBox.Text = ""
            GetBarcodeBox2.Text = ""
            GetDiscountCheckBox.Checked = False
            GetActiveCheck2.Checked = False
            GetKakaoLinkCheckBox.Checked = False
            GetKakaoLinkCodeTextBox.Visible = False
            GetStatusLabel4.Visible = False
            GetKakaoLinkCodeTextBox.Text = ""
            GlobalState.SelectedEditMode = 0
        End Sub

        ''' <summary>
        ''' Toggles between select-all and clear-all; an empty grid changes nothing, not even the
        ''' flags.
        ''' </summary>
        Public Sub 상점_전체선택_또는_전체취소_20160706(i_row As Integer)
            Dim i As Integer
            If GetStoreGrid.RowCount < 1 Then
            Else
                ' Entering select-all blanks and locks the edit form and sets _allSelected2;
                ' leaving it unlocks the form and clears both flags.
                If Not _allSelected Then
                    _allSelected = True
                    상점_선택수정일경우다른항목지우기()
                    _allSelected2 = True
                Else
                    DeletePictureBox.Enabled = True
                    _allSelected2 = False
                    GetCodeLabel3.Enabled = True
                    DiscountCheckBox.Enabled = True
                    _allSelected = False
                    FooterPanel.Enabled = True
                    GetDetailPanel3.Enabled = True
                    GetFooterLabel.Enabled = True
                    GetSortCombo.Enabled = True
                    GetSupplierCombo.Enabled = True
                    GetSaveButton.Enabled = True
                End If
                For i = 0 To GetStoreGrid.RowCount - 1
                    ' Row i_row is always checked and selected whatever the new state; e.g. i_row
                    ' 2 after clearing leaves only row 2 checked. Column 0 holds the selection
                    ' checkbox.
                    If i_row = i Then
                        GetStoreGrid.Rows(i).Cells(0).Value = True
                        GetStoreGrid.Rows(i).Selected = True
                    Else
                        GetStoreGrid.Rows(i).Cells(0).Value = _allSelected
                        GetStoreGrid.Rows(i).Selected = _allSelected
                    End If
                Next
            End If
        End Sub

        Private Sub OnSelectionChangedUnused(sender As Object, e As EventArgs)
        End Sub

        Private Sub OnShowShopMapClicked(sender As Object, e As EventArgs)
            상점_상점지도_GPS좌표_구하기()
        End Sub

        Public Sub 상점_항목읽기()
            Dim i As Integer
            Dim sql As String
            ' Queries only when the grid is empty; otherwise the existing rows are reused and only
            ' the labels are rebuilt.
            If GetStoreGrid.RowCount > 0 Then
            Else
                sql = ""
                상점_SQL_항목_20170424(sql)
                sql = StringTable.StringTable.GetResourceString(412382) & sql
                sql &= StringTable.StringTable.GetResourceString(412412)
                ' When GetDatatable reports failure the method returns before the labels and the
                ' category combo are touched.
                If Not ServerRegistry.Server01.GetDatatable(sql, _dataAdapter, _deliveryDataTable) Then
                    Exit Sub
                End If
                GetStoreGrid.DataSource = _deliveryDataTable
            End If
            CategoryComboBox.Items.Clear()
            Try
                ' Column 0 is the checkbox column, so labels start at column 1 and are stored from
                ' index 0; if an exception occurs, filling stops early and the balance read is
                ' skipped, but the Catch lets the method continue.
                For i = 1 To ColumnCount
                    _fieldLabels(i - 1) = GetStoreGrid.Columns(i).Name
                    CategoryComboBox.Items.Add(_fieldLabels(i - 1))
                Next
                상점_상점잔액읽어오기()
            Catch ex As Exception
            End Try
            ' Slot 52 is set after the loop, so it holds this fixed label regardless of the grid's
            ' column names.
            _fieldLabels(52) = StringTable.StringTable.GetResourceString(412456)
            CategoryComboBox.Text = StringTable.StringTable.GetResourceString(412468)
        End Sub

        ''' <summary>
        ''' Clicking the map and the show-map button both run the same GPS coordinate lookup.
        ''' </summary>
        Private Sub OnMapMouseClick(sender As Object, e As MouseEventArgs)
            상점_상점지도_GPS좌표_구하기()
        End Sub

        Private Sub OnPanelPaintUnused(sender As Object, e As EventArgs)
        End Sub

    End Class
End Namespace
