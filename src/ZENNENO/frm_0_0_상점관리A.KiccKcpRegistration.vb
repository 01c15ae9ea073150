' Moves a selected store's data between this form, the shared GlobalState and the database for
' card-terminal registration work. KICC_접수진행 copies form fields into GlobalState, shows a
' reception dialog modally and then refreshes the display. KCP_등록정보표시하기_20240603 clears
' GlobalState and EditMode, reads one store's row, fills text boxes and turns the stored status
' into the caption, colour and enabled state of a button. The two van checkbox handlers keep a
' pair of checkboxes mutually exclusive, confirm each switch with the user and save the chosen
' state through 상점추가밴진행상태_저장하기_20340603. EditMode and _fixedVanState are the shared state that
' gate those switches.
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

#Region "web server 관련"
#End Region

    ''' <summary>
    ''' Copied unchanged into GlobalState.StoreInfo by KICC_접수진행 in both EditMode branches.
    ''' </summary>
    Dim _storeInfo As String
    ''' <summary>
    ''' Only the value 2 is ever tested: it is the precondition for OnVanTypeTwoChecked, and it
    ''' decides which checkbox is restored when a switch in OnVanTypeOneChecked is declined or not
    ''' saved.
    ''' </summary>
    Dim _fixedVanState As Integer

    ''' <summary>
    ''' Fills GlobalState from the form before showing the dialog, so the values are already in
    ''' place while the modal dialog is open; afterwards Kicc_등록정보표시하기_20240502 redraws the
    ''' registration data.
    ''' </summary>
    Public Sub KICC_접수진행()
        '20240502

        If (EditMode = 2) Then
            ' Both branches copy the same _fieldValues indexes (1, 15, 6, 3, 4) and reset
            ' StoreStatus to 0; only the EditMode 2 branch also supplies a default AgencyName from
            ' the string table when it is empty.
            GlobalState.AgencyCode = _fieldValues(1)
            GlobalState.SelectedAgencyCode = GlobalState.AgencyCode
            GlobalState.StoreValue15 = _fieldValues(15)
            GlobalState.StoreId = _selectedStoreId
            GlobalState.StoreStatus = 0

            GlobalState.StoreValue6 = _fieldValues(6)
            GlobalState.StoreValue3 = _fieldValues(3)
            GlobalState.StoreValue4 = _fieldValues(4)
            GlobalState.StoreInfo = _storeInfo
            If GlobalState.AgencyName = "" Then
                GlobalState.AgencyName = StringTable.StringTable.GetResourceString(434824)
            Else

            End If

        Else
            GlobalState.AgencyCode = _fieldValues(1)
            GlobalState.SelectedAgencyCode = GlobalState.AgencyCode
            GlobalState.StoreValue15 = _fieldValues(15)
            GlobalState.StoreId = _selectedStoreId
            GlobalState.StoreStatus = 0

            GlobalState.StoreValue6 = _fieldValues(6)
            GlobalState.StoreValue3 = _fieldValues(3)
            GlobalState.StoreValue4 = _fieldValues(4)
            GlobalState.StoreInfo = _storeInfo

        End If


        Dim curRow As Integer = 0
        curRow = GetStoreGrid().CurrentRow.Index
        If curRow < 1 Then

        Else
            curRow = GetStoreGrid().CurrentRow.Index
        End If

        ' ShowDialog blocks until the dialog is dismissed, so Close and the refresh run only after
        ' the user finishes with it.
        frm_카드접수_KICC.ShowDialog()
        frm_카드접수_KICC.Close()
        Kicc_등록정보표시하기_20240502()

    End Sub

    Private Sub OnPlaceholderEventA(sender As Object, e As EventArgs)

    End Sub


    Private Sub OnPlaceholderEventB(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnPlaceholderEventC(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Runs when the first checkbox changes; switching vans is allowed only when EditMode is 2,
    ''' otherwise the user is warned and the box is forced back to unchecked.
    ''' </summary>
    Private Sub OnVanTypeOneChecked(sender As Object, e As EventArgs)
        If (EditMode = 2) Then

        Else
            MsgBox("대리점 확인후 밴변경이 가능합니다.", 16)
            If GetEnabledCheck().Checked = True Then
                GetEnabledCheck().Checked = False
            End If
            Exit Sub
        End If
        ' The box's new checked state tells which way the user is switching: checked asks for
        ' additional van (state 3), unchecked asks for fixed van (state 23).
        If GetEnabledCheck().Checked = True Then
            If MsgBox("추가밴 사용주로 변경 하시겠습니가?", vbYesNo) = vbYes Then
                GetEnabledCheck().Checked = True
                GetSecondCheckBox().Checked = False

                '20240502
                GlobalState.VanState = 3

                상점추가밴진행상태_저장하기_20340603(3)
            Else
                ' On a declined switch the boxes are put back to match the fixed-van setting:
                ' second box checked when _fixedVanState is 2, both cleared otherwise.
                If _fixedVanState = 2 Then
                    GetEnabledCheck().Checked = False
                    GetSecondCheckBox().Checked = True

                Else
                    GetEnabledCheck().Checked = False
                    GetSecondCheckBox().Checked = False

                End If
            End If
        Else
            If MsgBox("고정밴 사용주로 변경 하시겠습니가?", vbYesNo) = vbYes Then


                ' A confirmed fixed-van switch is saved as 23 only when _fixedVanState is 2;
                ' otherwise both boxes are cleared and nothing is written.
                If _fixedVanState = 2 Then
                    GetEnabledCheck().Checked = False
                    GetSecondCheckBox().Checked = True


                    '20240502
                    GlobalState.VanState = 23

                    상점추가밴진행상태_저장하기_20340603(23)

                Else
                    GetEnabledCheck().Checked = False
                    GetSecondCheckBox().Checked = False

                End If


            Else

                ' On a declined fixed-van switch the last saved GlobalState.VanState decides the
                ' restore: 23 keeps the second box checked, anything else clears both.
                If GlobalState.VanState = 23 Then
                    GetEnabledCheck().Checked = False
                    GetSecondCheckBox().Checked = True

                Else
                    GetEnabledCheck().Checked = False
                    GetSecondCheckBox().Checked = False
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes the van state given in I_설정 (3 or 23 from the handlers) for _selectedStoreId, then
    ''' mirrors it into the grid's current row.
    ''' </summary>
    Public Sub 상점추가밴진행상태_저장하기_20340603(I_설정 As Integer)

        Dim strSql As String = ""

        Dim curRow As Integer = 0

        strSql = StringTable.StringTable.GetResourceString(435094)
        ' I_설정 is an Integer, so it is appended to the statement as plain digits.
        strSql = strSql & StringTable.StringTable.GetResourceString(435134) & I_설정 & StringTable.StringTable.GetResourceString(435164)
        strSql = strSql & StringTable.StringTable.GetResourceString(435174) & _selectedStoreId

        ' The log entry is written before the update runs, so it is recorded whether or not the
        ' update succeeds.
        RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(435204), CStr(RegistrationType), CStr(I_설정), StoreCode, _selectedStoreId, GlobalState.CurrentUser)

        ' Starts at -1 so a grid with no current row skips the cell update; a current row of 0
        ' stays 0 through the following branch, so the first row is still updated.
        curRow = -1
        If GetStoreGrid().CurrentRow IsNot Nothing Then curRow = GetStoreGrid().CurrentRow.Index
        If curRow < 1 Then

        Else
            curRow = GetStoreGrid().CurrentRow.Index
        End If


        ' A return of -1 from ExecuteSQL is taken as failure and leaves the grid untouched,
        ' keeping the cell in step with what was actually saved.
        If ServerRegistry.Database.ExecuteSQL(strSql) <> -1 Then
            If curRow >= 0 Then GetStoreGrid().Rows(curRow).Cells(StringTable.StringTable.GetResourceString(435222)).Value = I_설정
        End If

    End Sub


    ''' <summary>
    ''' Runs when the second checkbox changes; it is usable only when _fixedVanState is 2, otherwise
    ''' the user is warned and the box is cleared.
    ''' </summary>
    Private Sub OnVanTypeTwoChecked(sender As Object, e As EventArgs)

        If (_fixedVanState = 2) Then

        Else
            MsgBox("VAN 계약시 고정밴진행" & Chr(13) + Chr(10) + "고정밴 진행 사용 가능합니다.", 16)
            If GetSecondCheckBox().Checked = True Then
                GetSecondCheckBox().Checked = False
            End If
            Exit Sub
        End If


        ' With the first box checked the user is moving to fixed van (23); with it unchecked, to
        ' additional van (3).
        If GetEnabledCheck().Checked = True Then
            If MsgBox("고정밴 사용주로 변경 하시겠습니가?", vbYesNo) = vbYes Then
                GetEnabledCheck().Checked = False
                GetSecondCheckBox().Checked = True


                '20240502
                GlobalState.VanState = 23

                상점추가밴진행상태_저장하기_20340603(23)
            Else

                ' Declining restores the first box only for EditMode 2, the only mode in which the
                ' additional van is allowed.
                If EditMode = 2 Then
                    GetEnabledCheck().Checked = True
                    GetSecondCheckBox().Checked = False
                Else
                    GetEnabledCheck().Checked = False
                    GetSecondCheckBox().Checked = False
                End If
            End If
        Else
            If MsgBox("추가밴 사용주로 변경 하시겠습니가?", vbYesNo) = vbYes Then
                ' A confirmed additional-van switch is saved only when EditMode is 2; in any other
                ' mode the boxes are left as they are.
                If EditMode = 2 Then
                    GetEnabledCheck().Checked = True
                    GetSecondCheckBox().Checked = False


                    '20240502
                    GlobalState.VanState = 3

                    상점추가밴진행상태_저장하기_20340603(3)


                Else

                End If
            Else

            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a lookup for StoreCode, reads a single value and keeps its last decimal digit in
    ''' CheckDigit.
    ''' </summary>
    Public Sub 대리점_VAN등록종류정보_읽어오기()

        Dim checkValue As Integer = 0

        GlobalState.QueryText = "" '''20230826

        GlobalState.QueryText = StringTable.StringTable.GetResourceString(435474)
        GlobalState.QueryText = GlobalState.QueryText + StringTable.StringTable.GetResourceString(435574)


        ' Single quotes in StoreCode are doubled so the value stays inside the SQL string literal.
        GlobalState.QueryText = GlobalState.QueryText + StringTable.StringTable.GetResourceString(435608) + Replace(StoreCode, "'", "''") + StringTable.StringTable.GetResourceString(435640)

        ' Long.Parse throws if the combined text is not numeric, and the assignment to an Integer
        ' throws beyond its range; a parsed value of 1234 gives CheckDigit 4, while -1234 gives -4
        ' because Mod keeps the sign.
        checkValue = Long.Parse(StringTable.StringTable.GetResourceString(435652) + ServerRegistry.Database.GetOneValue(GlobalState.QueryText))

        CheckDigit = checkValue Mod 10

    End Sub

    ''' <summary>
    ''' Reloads the registration details for _selectedStoreId into the form and sets the KCP button
    ''' from the status read into EditMode.
    ''' </summary>
    Public Sub KCP_등록정보표시하기_20240603()

        Dim reader As SqlClient.SqlDataReader = Nothing
        Dim conn As New SqlClient.SqlConnection

        Dim sql As String = ""
        sql = StringTable.StringTable.GetResourceString(435658)
        sql = sql & StringTable.StringTable.GetResourceString(435734)
        sql = sql & StringTable.StringTable.GetResourceString(435812)
        sql = sql & StringTable.StringTable.GetResourceString(435886)
        sql = sql & StringTable.StringTable.GetResourceString(435956)

        sql = sql & StringTable.StringTable.GetResourceString(436030)
        sql = sql & StringTable.StringTable.GetResourceString(436132)
        sql = sql & StringTable.StringTable.GetResourceString(436212)

        sql = sql & StringTable.StringTable.GetResourceString(436272)
        sql = sql & StringTable.StringTable.GetResourceString(436348)
        sql = sql & StringTable.StringTable.GetResourceString(436420)
        sql = sql & StringTable.StringTable.GetResourceString(436492)
        sql = sql & StringTable.StringTable.GetResourceString(436572)
        sql = sql & StringTable.StringTable.GetResourceString(436612) & _selectedStoreId & StringTable.StringTable.GetResourceString(436646)

        GetCategoryComboBox3().Text = StringTable.StringTable.GetResourceString(436654)

        Dim tmsMerchant_name As String = ""
        Dim tmsMerchant_president As String = ""

        Dim tmsMerchant_b_num As String = ""

        Dim tmsMerchant_business_type_a As String = ""
        Dim tmsMerchant_business_type_b As String = ""

        Dim tmsMerchant_phone As String = ""

        Dim tmsMerchant_default_text As String = StringTable.StringTable.GetResourceString(436664)

        Dim I_RS_VAN_GUBUN As String = ""

        Dim m_대리점이름 As String
        m_대리점이름 = ""


        Dim TB_CAT_ID As String
        Dim TB_CAT_TID As String
        TB_CAT_ID = ""
        TB_CAT_TID = ""


        ' GlobalState and EditMode are cleared first, so nothing from a previously selected store
        ' survives; if no row is found, EditMode 0 selects the first button state.
        GlobalState.AgencyCode = ""
        GlobalState.StoreValue15 = ""
        GlobalState.StoreId = _selectedStoreId
        GlobalState.StoreStatus = 0
        GlobalState.SelectedAgencyCode = ""

        GlobalState.StoreValue6 = ""
        GlobalState.StoreValue3 = ""
        GlobalState.StoreValue4 = ""
        GlobalState.StoreInfo = ""
        GlobalState.StoreMemo = ""
        GlobalState.AgencyName = ""

        GlobalState.CatId = ""
        GlobalState.CatTid = ""

        EditMode = 0

        Try
            ServerRegistry.Database.GetReader(conn, sql, reader)
            ' Each row overwrites the locals, so with several rows the last one wins; with none,
            ' the empty defaults are shown.
            While reader.Read

                tmsMerchant_name = reader.Item(StringTable.StringTable.GetResourceString(436670))
                tmsMerchant_president = reader.Item(StringTable.StringTable.GetResourceString(436684))

                TB_CAT_ID = reader.Item(StringTable.StringTable.GetResourceString(436702))
                TB_CAT_TID = reader.Item(StringTable.StringTable.GetResourceString(436716))

                tmsMerchant_business_type_a = reader.Item(StringTable.StringTable.GetResourceString(436728))

                tmsMerchant_phone = reader.Item(StringTable.StringTable.GetResourceString(436740))

                ' The status column replaces EditMode, the same field that gates the AgencyName
                ' default in KICC_접수진행 and both van handlers.
                EditMode = reader.Item(StringTable.StringTable.GetResourceString(436758))

            End While
            ServerRegistry.Database.CloseReader(conn, reader)
        Catch ex As Exception
            ' The text boxes are cleared to match the cleared GlobalState before the method exits.
            ServerRegistry.Database.CloseReader(conn, reader)
            GetCommentTextBox().Text = ""
            GetMemoTextBox().Text = ""
            NameTextBox2().Text = ""
            CodeTextBox().Text = ""
            GetKeywordTextBox().Text = ""
            GetBarcodeBox2().Text = ""
            '12. 에러 처리
            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(436774), StringTable.StringTable.GetResourceString(436790), StoreCode, StringTable.StringTable.GetResourceString(436836), 0, StringTable.StringTable.GetResourceString(436852)) '''20230901

            ' After a failed read the button is left enabled with its own caption, and CatId and
            ' CatTid stay empty because the method exits before they are set.
            GetKcpPaymentInfoButton().Text = StringTable.StringTable.GetResourceString(436868)
            GetKcpPaymentInfoButton().BackColor = Color.FromArgb(225, 255, 225)
            GetKcpPaymentInfoButton().Enabled = True
            Exit Sub
        End Try

        GetCommentTextBox().Text = tmsMerchant_name
        GetMemoTextBox().Text = tmsMerchant_president
        ' A 10-character value is split 3-2-5, e.g. 1234567890 becomes 123, 45 and 67890 joined by
        ' the two string-table separators; any other length is shown as is.
        If Len(tmsMerchant_b_num) = 10 Then
            NameTextBox2().Text = Mid(tmsMerchant_b_num, 1, 3) & StringTable.StringTable.GetResourceString(436882) & Mid(tmsMerchant_b_num, 4, 2) & StringTable.StringTable.GetResourceString(436888) & Mid(tmsMerchant_b_num, 6, 5)

        Else
            NameTextBox2().Text = tmsMerchant_b_num
        End If

        CodeTextBox().Text = tmsMerchant_business_type_a
        GetKeywordTextBox().Text = tmsMerchant_business_type_b
        GetBarcodeBox2().Text = tmsMerchant_phone


        ' Reached only after a successful read; on failure these keep the cleared empty strings.
        GlobalState.CatId = TB_CAT_ID

        GlobalState.CatTid = TB_CAT_TID


        ' Statuses 0, 2 and 9 leave the button enabled in light green with different captions; 1
        ' disables it in orange; any other value leaves the button as it was.
        Select Case EditMode
            Case 0

                GetKcpPaymentInfoButton().Text = StringTable.StringTable.GetResourceString(436894)
                GetKcpPaymentInfoButton().BackColor = Color.FromArgb(225, 255, 225)
                GetKcpPaymentInfoButton().Enabled = True

            Case 1

                GetKcpPaymentInfoButton().Text = StringTable.StringTable.GetResourceString(436908)
                GetKcpPaymentInfoButton().BackColor = Color.FromArgb(255, 128, 0)
                GetKcpPaymentInfoButton().Enabled = False

            Case 2

                GetKcpPaymentInfoButton().Text = StringTable.StringTable.GetResourceString(436926)
                GetKcpPaymentInfoButton().BackColor = Color.FromArgb(225, 255, 225)
                GetKcpPaymentInfoButton().Enabled = True

            Case 9

                GetKcpPaymentInfoButton().Text = StringTable.StringTable.GetResourceString(436950)
                GetKcpPaymentInfoButton().BackColor = Color.FromArgb(225, 255, 225)
                GetKcpPaymentInfoButton().Enabled = True
        End Select


    End Sub

    Private Sub OnPlaceholderEventD(sender As Object, e As EventArgs)
        Dim lngRow As Integer = 0

    End Sub

    ''' <summary>
    ''' Asks for confirmation before starting KICC_접수진행; declining changes nothing.
    ''' </summary>
    Private Sub OnConfirmReceptionClick(sender As Object, e As EventArgs)
        If MsgBox(StringTable.StringTable.GetResourceString(436974), vbYesNo) = vbYes Then
            KICC_접수진행()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub OnPlaceholderEventE(sender As Object, e As EventArgs)

    End Sub


End Class
End Namespace
