' Drives a store-management form: it switches tabs, hands the current store to the KIS
' card-receipt dialog, and changes or cancels a store's name change. Tab switches check that a
' store and operator are selected. Depending on the tab, they show or hide a panel, start card
' registration, or copy values from the form's main controls into a second set of controls.
' KIS_접수진행 loads the selected store's fields into the shared AppGlobals.GlobalState, shows the KIS
' dialog modally, and then calls KiS_등록정보표시하기_20240705 to read the registration status back from
' the database. The name-change handler and 상호변경취소 run SQL commands built from resource strings
' plus the store id, reload the store list, and reselect the row matching the name saved before
' the change.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the account holder; KIS_접수진행 copies it into GlobalState.AccountHolder in both
    ''' edit-mode branches.
    ''' </summary>
    Dim _accountHolder As String
    ''' <summary>
    ''' Tab 2 shows "Y" in the supplier box when this is exactly 1, and "N" for any other value,
    ''' including 0.
    ''' </summary>
    Dim _optionFlag As Integer

#Region " 1. All_상점정보찾기 "


    ''' <summary>
    ''' Handles MainTabs selection changes. It resets ServerPort to 2 on every change before
    ''' branching, and selecting tab 0 does nothing else.
    ''' </summary>
    Private Sub OnModeSelectionChanged(e As Object, g As EventArgs)
        AppSettings.Defaults.ServerPort = 2
        Select Case MainTabs.SelectedIndex
            Case Is = 0


            Case Is = 1
                ' Or evaluates both sides. If either the store id is 0 or the operator id is
                ' empty, the user is sent back to tab 0; for example, store id 5 with an empty
                ' operator id is still rejected.
                If _selectedStoreId = 0 Or OperatorId = "" Then
                    MainTabs.SelectedIndex = 0
                    MsgBox("선택된 상점이 없습니다.")
                    Exit Sub
                End If
                ' A RetryCount above 0 lets a non-KIS supplier open the content panel. At 0 or
                ' below, a non-KIS supplier is sent back to tab 0 with a message to do the KIS
                ' card receipt first, while the "KIS접수" supplier only hides the panel.
                If AppSettings.Defaults.RetryCount > 0 Then
                    If SupplierCombo.Text = "KIS접수" Then
                        ContentPanel.Visible = False
                    Else
                        ContentPanel.Visible = True
                        ContentPanel.BringToFront()

                        ' Fills AppSettings.Defaults from the current store: ProxyHost takes
                        ' StoreCode and ProxyUser takes OperatorId, while region, version and
                        ' password are cleared.
                        AppSettings.Defaults.ServerRegion = ""
                        AppSettings.Defaults.ServerVersion = ""
                        AppSettings.Defaults.ServerPort = 2
                        AppSettings.Defaults.UseSecureConnection = _isChecked
                        AppSettings.Defaults.ProxyHost = StoreCode
                        AppSettings.Defaults.ProxyUser = OperatorId
                        AppSettings.Defaults.ProxyPassword = ""
                    End If
                Else
                    If SupplierCombo.Text = "KIS접수" Then
                        ContentPanel.Visible = False
                    Else
                        ContentPanel.Visible = True
                        MainTabs.SelectedIndex = 0
                        MsgBox("KIS 카드접수를 먼저 하세요.", MsgBoxStyle.Critical, "Critical")
                    End If
                End If
            ' Tab 3 uses the same store and operator check as tab 1 before starting card
            ' registration.
            Case Is = 3
                If _selectedStoreId = 0 Or OperatorId = "" Then
                    MainTabs.SelectedIndex = 0
                    MsgBox("선택된 상점이 없습니다.")
                    Exit Sub
                End If
                카드충전_카드등록하기_202005()
            ' Tab 2 has no store check; it mirrors the main controls into the second set. Each
            ' integer flag maps 1 to "Y" or checked, and any other value to "N" or unchecked.
            Case Is = 2

                GetCategoryComboBox().Text = "KIS접수"
                If GetVisibleCheckBox().Checked Then
                    QuantityInput.Text = "Y"
                Else
                    QuantityInput.Text = "N"
                End If
                GetThirdComboBox().Text = CategoryCombo.Text
                ' The memo box is assigned again at the end of this branch, so the value that
                ' remains is the resource string, not the sort combo text.
                GetMemoBox().Text = GetSortCombo().Text
                If _gridRowHeight = 1 Then
                    GetSecondComboBox().Text = "Y"
                Else
                    GetSecondComboBox().Text = "N"
                End If
                GetStatusBox().Text = GetSupplierCombo().Text
                GetDiscountInput().Text = GetQuantityInput4().Text
                GetTaxableCheckBox().Checked = GetPaidCheck().Checked
                GetFilterBox().Text = GetFilterCombo().Text
                GetSortBox().Text = RegionComboBox().Text
                GetPriceInput().Text = TaxInput().Text
                GetDeliveryTimeSettingCheckBox().Checked = GetTaxableCheck().Checked
                GetTypeBox().Text = GetCategoryCombo().Text
                GetBarcodeBox3().Text = GetAddressBox().Text
                GetQuantityInput2().Text = GetQuantityInput3().Text
                GetUnitBox().Text = GetUnitCombo().Text
                If _marginTop = 1 Then
                    GetCategoryBox().Text = "Y"
                Else
                    GetCategoryBox().Text = "N"
                End If
                If _optionFlag = 1 Then
                    GetSupplierBox().Text = "Y"
                Else
                    GetSupplierBox().Text = "N"
                End If
                If _checkOneState = 1 Then
                    GetTenthCheckBox().Checked = True
                Else
                    GetTenthCheckBox().Checked = False
                End If
                If _checkTwoState = 1 Then
                    GetNinthCheckBox().Checked = True
                Else
                    GetNinthCheckBox().Checked = False
                End If
                If _checkThreeState = 1 Then
                    GetThirdCheckBox().Checked = True
                Else
                    GetThirdCheckBox().Checked = False
                End If
                If _cardUseFlag = 1 Then
                    GetEighthCheckBox().Checked = True
                Else
                    GetEighthCheckBox().Checked = False
                End If
                If _checkSixState = 1 Then
                    GetFourthCheckBox().Checked = True
                Else
                    GetFourthCheckBox().Checked = False
                End If
                If _checkFiveState = 1 Then
                    GetFifthCheckBox().Checked = True
                Else
                    GetFifthCheckBox().Checked = False
                End If
                GetSeventhCheckBox().Checked = ExpenseEvidenceCheckBox().Checked
                GetSixthCheckBox().Checked = TaxableCheckBox().Checked
                BatchDistanceFareOptionInput.Text = DistanceFareOptionInput.Text
                GetMemoBox().Text = StringTable.StringTable.GetResourceString(437386)
        End Select

    End Sub

    Private Sub OnKisReceiptClick(e As Object, g As EventArgs)
        KIS_접수진행()
    End Sub

    ''' <summary>
    ''' Publishes the selected store to GlobalState, where the KIS dialog can read it. It uses
    ''' _fieldValues slots 1, 15, 6, 3 and 4 for business number, card type, store name, site code
    ''' and bank code. Both branches copy the same fields, and edit mode 2 also defaults
    ''' ReceiptMedia.
    ''' </summary>
    Public Sub KIS_접수진행()

        If EditMode = 2 Then
            ' KisBusinessNumber always mirrors BusinessNumber, so both hold slot 1.
            AppGlobals.GlobalState.BusinessNumber = _fieldValues(1)
            AppGlobals.GlobalState.KisBusinessNumber = AppGlobals.GlobalState.BusinessNumber
            AppGlobals.GlobalState.CardType = _fieldValues(15)
            AppGlobals.GlobalState.SelectedStoreCode = _selectedStoreId
            AppGlobals.GlobalState.TransferOption = 0
            AppGlobals.GlobalState.StoreName = _fieldValues(6)
            AppGlobals.GlobalState.SiteCode = _fieldValues(3)
            AppGlobals.GlobalState.BankCode = _fieldValues(4)

            '계좌주
            AppGlobals.GlobalState.AccountHolder = _accountHolder
            AppGlobals.GlobalState.BusinessNumber = _fieldValues(1)

            ' Only in edit mode 2 does an empty ReceiptMedia get a default from the resource
            ' table; other modes keep whatever value is already there.
            If AppGlobals.GlobalState.ReceiptMedia = "" Then
                AppGlobals.GlobalState.ReceiptMedia = StringTable.StringTable.GetResourceString(437394)
            End If
        Else

            AppGlobals.GlobalState.BusinessNumber = _fieldValues(1)
            AppGlobals.GlobalState.KisBusinessNumber = AppGlobals.GlobalState.BusinessNumber
            AppGlobals.GlobalState.CardType = _fieldValues(15)
            AppGlobals.GlobalState.SelectedStoreCode = _selectedStoreId
            AppGlobals.GlobalState.TransferOption = 0
            AppGlobals.GlobalState.StoreName = _fieldValues(6)
            AppGlobals.GlobalState.SiteCode = _fieldValues(3)
            AppGlobals.GlobalState.BankCode = _fieldValues(4)

            '계좌주
            AppGlobals.GlobalState.AccountHolder = _accountHolder

        End If


        ' Reading CurrentRow.Index requires the grid to have a current row; when CurrentRow is
        ' Nothing, the access throws.
        Dim 인덱스번호 As Integer
        인덱스번호 = 0


        인덱스번호 = GetStoreGrid().CurrentRow.Index
        If 인덱스번호 < 1 Then

        Else
            인덱스번호 = GetStoreGrid().CurrentRow.Index
        End If

        ' ShowDialog blocks until the user closes the dialog, so the status read that follows sees
        ' whatever the dialog wrote.
        frm_카드접수_KIS.ShowDialog()
        frm_카드접수_KIS.Close()

        KiS_등록정보표시하기_20240705()


    End Sub

    ''' <summary>
    ''' Reads the KIS registration status for the selected store and reflects it on the payment-info
    ''' button and two text boxes. The status number goes into _columnCount, and the result codes go
    ''' into GlobalState.
    ''' </summary>
    Public Sub KiS_등록정보표시하기_20240705()

        Dim dr As SqlClient.SqlDataReader = Nothing

        Dim cn As New SqlClient.SqlConnection
        Dim Query As String = ""

        Dim KISCode As String
        Dim 결과코드 As String
        Dim 결과메세지코드 As String
        Dim 이체결과코드 As String

        Query = StringTable.StringTable.GetResourceString(437436)
        Query = Query + StringTable.StringTable.GetResourceString(437512)
        Query = Query + StringTable.StringTable.GetResourceString(437586)
        Query = Query + StringTable.StringTable.GetResourceString(437662)
        Query = Query + StringTable.StringTable.GetResourceString(437738)
        Query = Query + StringTable.StringTable.GetResourceString(437810)
        ' The numeric store id is concatenated between two resource fragments to finish the query
        ' text.
        Query = Query & StringTable.StringTable.GetResourceString(437856) & _selectedStoreId & StringTable.StringTable.GetResourceString(437890)


        KISCode = ""
        이체결과코드 = ""
        결과코드 = ""
        결과메세지코드 = ""

        ' Starts at 0, so a query returning no rows falls into case 0 (the invalid-input message).
        _columnCount = 0
        Try

            DataAccess2.ServerRegistry.Server01.GetReader(cn, Query, dr)
            ' Each row overwrites the previous values, so with several rows only the last one is
            ' kept; with no rows, the strings stay empty.
            Do While dr.Read

                KISCode = dr(StringTable.StringTable.GetResourceString(437904))
                이체결과코드 = dr(StringTable.StringTable.GetResourceString(437918))
                _columnCount = dr(StringTable.StringTable.GetResourceString(437934))
                결과코드 = dr(StringTable.StringTable.GetResourceString(437950))
                결과메세지코드 = dr(StringTable.StringTable.GetResourceString(437964))

            Loop
            DataAccess2.ServerRegistry.Server01.CloseReader(cn, dr)


        Catch ex As Exception
            ' On any failure, it closes the reader and logs the error with StoreCode as the
            ' business number. It then sets the button to the "sending" state and returns, so
            ' GlobalState result codes and the text boxes are left unchanged.
            DataAccess2.ServerRegistry.Server01.CloseReader(cn, dr)
            '오류로그 테이블에   저장하기
            Dim 이름 As String = StringTable.StringTable.GetResourceString(437976)
            Dim 환경 As String = StringTable.StringTable.GetResourceString(437992)
            Dim 사업자번호 As String = StoreCode
            Dim 오류위치 As String = StringTable.StringTable.GetResourceString(438038)

            App.Configuration.RecordLoader.InsertLogEntry(이름, 환경, 사업자번호, 오류위치, 0, "IC")

            GetKisPaymentInfoButton().Text = "KIS 문자발송 중입니다. 잠시만 기다리세요."
            GetKisPaymentInfoButton().BackColor = Color.FromArgb(225, 255, 225)
            GetKisPaymentInfoButton().Enabled = True


            Exit Sub
        End Try '접속정보 읽기


        ' Stored in GlobalState so that other screens can read the last KIS result codes.
        AppGlobals.GlobalState.ResultCode = 결과코드
        AppGlobals.GlobalState.ResultMessageCode = 결과메세지코드

        ' Maps the status to the button: 0 shows invalid input, 1 shows completion in orange and
        ' disables the button, 2 shows sending in progress, and 9 shows a resource message. Any
        ' other value leaves the button as it was.
        Select Case _columnCount
            Case 0
                GetKisPaymentInfoButton().Text = "잘못된 입력값입니다. 사업자프로그램을 다시 초기화해주세요."
                GetKisPaymentInfoButton().BackColor = Color.FromArgb(225, 255, 225)
                GetKisPaymentInfoButton().Enabled = True
            Case 1
                GetKisPaymentInfoButton().Text = "KIS 등록이 완료되었습니다.이제 단번호로 문자가 발송됩니다."
                GetKisPaymentInfoButton().BackColor = Color.FromArgb(255, 128, 0)
                GetKisPaymentInfoButton().Enabled = False
            Case 2
                GetKisPaymentInfoButton().Text = "KIS 문자발송 중입니다. 잠시만 기다리세요."
                GetKisPaymentInfoButton().BackColor = Color.FromArgb(225, 255, 225)
                GetKisPaymentInfoButton().Enabled = True
            Case 9
                GetKisPaymentInfoButton().Text = StringTable.StringTable.GetResourceString(438140)
                GetKisPaymentInfoButton().BackColor = Color.FromArgb(225, 255, 225)
                GetKisPaymentInfoButton().Enabled = True
        End Select

        ' Shows the KIS code and the transfer result code from the last row read.
        GetFirstTextBox().Text = KISCode
        GetSecondTextBox().Text = 이체결과코드


    End Sub

#End Region

    Private Sub OnUnusedEventOne(e As Object, g As EventArgs)

    End Sub

    Private Sub OnUnusedEventTwo(e As Object, g As EventArgs)

    End Sub

    ''' <summary>
    ''' Saves OperatorId as NameBeforeChange before anything runs. In change mode 1, it asks for
    ''' confirmation and cancels the change. Otherwise it opens the change dialog, runs one of two
    ''' SQL commands depending on GlobalState.ChangeMode, reloads the stores, and reselects the
    ''' changed one.
    ''' </summary>
    Private Sub OnChangeMappingClick(e As Object, g As EventArgs)
        ' The store id is captured once as a Long and appended to whichever command is built.
        Dim bo_정확한코드 As Long = _selectedStoreId

        AppGlobals.GlobalState.NameBeforeChange = OperatorId

        If _changeMode = 1 Then
            Dim msgRET As Boolean
            msgRET = MsgBox("변경한상점도 취소하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If msgRET = True Then
                상호변경취소()
            Else
                Exit Sub
            End If
        Else


            ' Cleared before the dialog opens, so a True left over from an earlier run cannot let
            ' an unconfirmed change through.
            AppGlobals.GlobalState.ChangeConfirmed = False
            frm_상호변경.ShowDialog()
            If AppGlobals.GlobalState.ChangeConfirmed = False Then
                Exit Sub

            End If

            If AppGlobals.GlobalState.ChangeMode = 1 Then
                AppGlobals.GlobalState.ChangeCommand = ""


                AppGlobals.GlobalState.ChangeCommand = StringTable.StringTable.GetResourceString(438218) & bo_정확한코드

                ' ExecuteSQL returning -1 is treated as failure; on success, the button shows that
                ' a KIS check is in progress.
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.ChangeCommand) <> -1 Then

                    AddButton.Text = "상점등록KIS확인중"
                    AddButton.BackColor = Color.SkyBlue
                Else

                    MsgBox("상점코드 변경중 오류발생" & Chr(13) & AppGlobals.GlobalState.ChangeCommand & Chr(13) & "이유 확인요랑", MsgBoxStyle.Critical)
                    AddButton.BackColor = Color.Yellow
                    AddButton.Text = "KIS등록진행중"
                End If
            Else
                AppGlobals.GlobalState.ChangeCommand = ""


                AppGlobals.GlobalState.ChangeCommand = StringTable.StringTable.GetResourceString(438438) & bo_정확한코드

                ' Nothing extra happens on success here. The button below turns yellow with a
                ' resource label whether or not the command succeeded.
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.ChangeCommand) <> -1 Then
                Else
                    MsgBox("상점코드 변경중 오류발생" & Chr(13) & AppGlobals.GlobalState.ChangeCommand &
                    Chr(13) & "이유 확인요랑", MsgBoxStyle.Critical)
                End If
                AddButton.BackColor = Color.Yellow
                AddButton.Text = StringTable.StringTable.GetResourceString(438632)
            End If

            상점_기본자료읽기()
            Dim 인덱스번호 As Integer
            ' After the reload, it selects the first row whose trimmed cell value equals the saved
            ' name and stops there; if no row matches, nothing is selected.
            For 인덱스번호 = 0 To GetStoreGrid().RowCount - 1
                '변경한 상점을 찾아서 표시해주기.....
                If GetStoreGrid().Rows(인덱스번호).Cells(StringTable.StringTable.GetResourceString(438644)).Value.ToString.Trim = AppGlobals.GlobalState.NameBeforeChange Then
                    GetStoreGrid().Rows(인덱스번호).Selected = True

                    Exit Sub
                End If
            Next

        End If

    End Sub

#Region " 18. 상점정보 수정 "
    ''' <summary>
    ''' Cancels a name change with two commands. The first restores the saved name against StoreCode
    ''' and, on failure (-1), stops with a message. The second uses only the store id; if it fails,
    ''' a message is shown but the method still marks the cancel complete, reloads, and reselects.
    ''' </summary>
    Public Sub 상호변경취소()
        Dim varCode As String = ""
        Dim varCode2 As String

        varCode = StringTable.StringTable.GetResourceString(438652)
        varCode = varCode & StringTable.StringTable.GetResourceString(438704)
        ' Single quotes are doubled so the values stay inside SQL string literals; for example,
        ' ab'c becomes ab''c.
        varCode = varCode & StringTable.StringTable.GetResourceString(438734) & Replace(AppGlobals.GlobalState.NameBeforeChange, "'", "''") & StringTable.StringTable.GetResourceString(438764) & Replace(StoreCode, "'", "''") & StringTable.StringTable.GetResourceString(438794)

        If (Not DataAccess2.ServerRegistry.Server01.ExecuteSQL(varCode) = -1) Then
            '정상

        Else
            MsgBox(StringTable.StringTable.GetResourceString(438830), MsgBoxStyle.Critical)
            Exit Sub
        End If

        varCode2 = ""
        varCode2 = StringTable.StringTable.GetResourceString(438864) & _selectedStoreId

        If (Not DataAccess2.ServerRegistry.Server01.ExecuteSQL(varCode2) = -1) Then
            '정상

        Else
            MsgBox("상점정보 변경취소 에러발생" & Chr(13) & AppGlobals.GlobalState.ChangeCommand & Chr(13) & "이유 확인요랑", MsgBoxStyle.Critical)
        End If


        ' Reached whenever the first command succeeded, whatever the outcome of the second.
        AddButton.BackColor = Color.Yellow
        AddButton.Text = "KIS변경취소완료"
        상점_기본자료읽기()

        Dim 인덱스번호 As Integer
        ' Reselects the store whose cell value matches the saved name, stopping at the first
        ' match.
        For 인덱스번호 = 0 To GetStoreGrid().RowCount - 1
            '변경한 상점을 찾아서 표시해주기.....
            If GetStoreGrid().Rows(인덱스번호).Cells(StringTable.StringTable.GetResourceString(439070)).Value.ToString.Trim = AppGlobals.GlobalState.NameBeforeChange Then
                GetStoreGrid().Rows(인덱스번호).Selected = True

                Exit Sub
            End If
        Next


    End Sub


#End Region


End Class

End Namespace
