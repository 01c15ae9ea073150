' Backs the store-management form's batch edit, per-store VAT and invoice settings, the
' fee-display and pending-switch toggles, hidden click-count unlocks and card-charge registration.
' Each setting is saved by building SQL text from resource fragments plus values, with single
' quotes doubled, and running it through DataAccess2.ServerRegistry.Server01.ExecuteSQL.
' FeeDisplayMode and PendingSwitchFlag hold the edited values, while the AppGlobals.GlobalState
' colour fields hold the saved ones; 상점_PGM_배정대기표시 copies saved into edited and redraws the
' indicator images. The two timer handlers share ClickCount: one adds to it and the other either
' acts on it or resets it.
Option Explicit On

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed on as AgencyCode when 카드충전_읽은내역_txt를_변수로 registers the store.
    ''' </summary>
    Dim 대리점코드 As String
    Dim ChargeStoreCode As String
    ''' <summary>
    ''' Copied into Note just before PayRing상점등록 is called.
    ''' </summary>
    Dim StoreNote As String

    ''' <summary>
    ''' Applies the highlighted fields to every checked store row. It needs at least two checked
    ''' rows and at least one highlighted field, and it stops with a message if either is missing.
    ''' </summary>
    Private Sub OnBatchChangeClick(sender As Object, e As EventArgs)


        Dim iICnt As Integer = 0

        Dim S_선택된대리점명 As String = ""

        Dim iRorw As Integer
        Dim 상점코드 As Long


        ' An empty grid ends the batch change at once and switches back to the first tab.
        If (GetStoreGrid.RowCount > 0) Then

        Else

            MsgBox(StringTable.StringTable.GetResourceString(439078), MsgBoxStyle.Critical)
            MainTabs.SelectedIndex = 0

            Exit Sub
        End If

        iICnt = 0


        ' Counts checked boxes in column 0 but stops at two, so the count is only ever 0, 1 or 2.
        ' For example, with rows checked at indexes 3 and 7, the loop exits at row 7 with iICnt =
        ' 2.
        For iRorw = 0 To GetStoreGrid.RowCount - 1 '행방향
            If (GetStoreGrid.Rows(iRorw).Cells(0).Value = True) Then

                iICnt = iICnt + 1

            End If

            If iICnt > 1 Then
                Exit For
            Else

            End If
        Next iRorw

        ' With only one store checked, the batch change is refused, so it always touches two or
        ' more stores.
        If iICnt < 2 Then
            MsgBox(StringTable.StringTable.GetResourceString(439108), MsgBoxStyle.Critical)
            MainTabs.SelectedIndex = 0

            Exit Sub
        End If

        Dim bol_콤마없음 As Boolean = False

        Dim sICommaStr As String = ""

        ' Scans the 18 field cells at indexes 0 through 17. The background colour (192, 255, 192)
        ' marks a field chosen for the batch change, and each chosen cell's text is appended with
        ' a resource separator after it.
        For i_전수조사 = 0 To 17

            If (ColorCells(i_전수조사).BackColor = System.Drawing.Color.FromArgb(192, 255, 192)) Then

                sICommaStr = sICommaStr & ColorCells(i_전수조사).Text & StringTable.StringTable.GetResourceString(439198)

                bol_콤마없음 = True
            Else

            End If

        Next i_전수조사


        ' bol_콤마없음 becomes True as soon as any cell is highlighted, so False here means no field
        ' was chosen.
        If bol_콤마없음 = False Then

            MsgBox(StringTable.StringTable.GetResourceString(439204), MsgBoxStyle.Critical)
            Exit Sub
        End If

        For iRorw = 0 To GetStoreGrid.RowCount - 1 '행방향
            ' This pass finds checked rows through a named column, not through column 0 as the
            ' counting loop did.
            If (GetStoreGrid.Rows(iRorw).Cells(StringTable.StringTable.GetResourceString(439280)).Value = True) Then

                ' Val reads only the leading digits, so "123abc" becomes 123 and a non-numeric
                ' code becomes 0 before CLng.
                S_선택된대리점명 = GetStoreGrid.Rows(iRorw).Cells(StringTable.StringTable.GetResourceString(439294)).Value.ToString.Trim
                상점코드 = CLng(Val(GetStoreGrid.Rows(iRorw).Cells(StringTable.StringTable.GetResourceString(439302)).Value.ToString))

                상점일괄변경_선택상점변경하기(S_선택된대리점명, 상점코드, sICommaStr)


            End If

        Next iRorw

        '배경색 원복

        For i_전수조사 = 0 To 17

            ' Clears the highlight from all 18 cells, so the next batch starts with no fields
            ' chosen.
            ColorCells(i_전수조사).BackColor = System.Drawing.Color.White
        Next i_전수조사

        ' After the summary message, the inputs are cleared and the store data is reloaded so the
        ' grid shows the changed values.
        MsgBox(StringTable.StringTable.GetResourceString(439312), MsgBoxStyle.Critical)

        상점_입력항목을clear하기(False)
        상점_기본자료읽기()
        MainTabs.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Runs two update statements for the agency/store pair, one for the VAT flag and one for the
    ''' invoice flag. For each one it also writes a history statement, but only when that flag ends
    ''' up as 1.
    ''' </summary>
    Public Sub 해당상점_부가세차감_내용기록_A(ByVal S_대리점명 As String, ByVal S_상점명 As String)
        Dim sC_메모내용_부가세차감 As String = ""

        ' AddVatFlag follows the taxable checkbox. It also decides whether the history insert
        ' further down runs.
        If (GetTaxableCheckBox.Checked = True) Then
            AddVatFlag = 1
        Else
            AddVatFlag = 0
        End If

        sC_메모내용_부가세차감 = StringTable.StringTable.GetResourceString(439348)
        sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(439392)
        ' Names are escaped by doubling single quotes, so O'Neil goes into the SQL as O''Neil.
        sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(439442) & Replace(S_대리점명, "'", "''") & StringTable.StringTable.GetResourceString(439476) & Replace(S_상점명, "'", "''") & StringTable.StringTable.GetResourceString(439508)
        sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(439518)


        ' An ExecuteSQL result of -1 passes silently, and any other result shows a message. The
        ' method carries on in both cases.
        If (DataAccess2.ServerRegistry.Server01.ExecuteSQL(sC_메모내용_부가세차감) = -1) Then

        Else
            MsgBox(StringTable.StringTable.GetResourceString(439596), MsgBoxStyle.Critical)

        End If
        ' 이력 기록 하기

        sC_메모내용_부가세차감 = ""

        ' The history row is only written when VAT deduction was switched on. Switching it off
        ' leaves no history entry.
        If AddVatFlag = 1 Then


            sC_메모내용_부가세차감 = StringTable.StringTable.GetResourceString(439692)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(439864)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(439898)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(439914)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(439946) & Replace(S_대리점명, "'", "''") & StringTable.StringTable.GetResourceString(439954)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(439964)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(439984) & Replace(S_상점명, "'", "''") & StringTable.StringTable.GetResourceString(439992)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440002)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440034)
            ' The current user is embedded in the history statement as plain text, with no quote
            ' doubling.
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440070) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(440090)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440100)

            If (DataAccess2.ServerRegistry.Server01.ExecuteSQL(sC_메모내용_부가세차감) = -1) Then

            Else
                MsgBox(StringTable.StringTable.GetResourceString(440132), MsgBoxStyle.Critical)

            End If


        End If

        '  계산서 발행 상점으로 분류 

        If (GetDeliveryTimeSettingCheckBox.Checked = True) Then

            ' 배달 요금에 포함하여 계산서 발행 
            AddFeeFlag = 1

        Else
            AddFeeFlag = 0

        End If


        ' Rebuilds the same string for the invoice setting. It uses the same agency/store escaping
        ' and the same handling of the -1 result as the VAT update.
        sC_메모내용_부가세차감 = StringTable.StringTable.GetResourceString(440226)

        sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440270)

        sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440320) & Replace(S_대리점명, "'", "''") & StringTable.StringTable.GetResourceString(440354) & Replace(S_상점명, "'", "''") & StringTable.StringTable.GetResourceString(440386)
        sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440396)

        If (DataAccess2.ServerRegistry.Server01.ExecuteSQL(sC_메모내용_부가세차감) = -1) Then

        Else
            MsgBox(StringTable.StringTable.GetResourceString(440476), MsgBoxStyle.Critical)

        End If
        ' 이력 기록 하기

        sC_메모내용_부가세차감 = ""

        ' As with VAT, a history row is written only when AddFeeFlag is 1.
        If AddFeeFlag = 1 Then


            sC_메모내용_부가세차감 = StringTable.StringTable.GetResourceString(440574)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440746)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440780)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440796)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440830) & Replace(S_대리점명, "'", "''") & StringTable.StringTable.GetResourceString(440838)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440848)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440868) & Replace(S_상점명, "'", "''") & StringTable.StringTable.GetResourceString(440876)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440886)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440920)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440958) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(440978)
            sC_메모내용_부가세차감 = sC_메모내용_부가세차감 & StringTable.StringTable.GetResourceString(440988)


            If (DataAccess2.ServerRegistry.Server01.ExecuteSQL(sC_메모내용_부가세차감) = -1) Then

            Else
                MsgBox(StringTable.StringTable.GetResourceString(441020), MsgBoxStyle.Critical)

            End If


        End If


    End Sub

    ''' <summary>
    ''' Yes saves the edited FeeDisplayMode and PendingSwitchFlag. Both answers then redraw the
    ''' indicators from the globals, so No throws the edits away.
    ''' </summary>
    Private Sub OnFeeDisplayConfirm(sender As Object, e As EventArgs)
        '배달요금합산표시, 상동

        If MsgBox(StringTable.StringTable.GetResourceString(441116), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


            배달요금_추가요금합산_표시_설정(FeeDisplayMode, PendingSwitchFlag)

            ' If the save got -1, the fields were already reset to the saved globals, so these
            ' lines write the same values back.
            AppGlobals.GlobalState.화면_배달요금_추가요금합산_표시_색 = FeeDisplayMode
            AppGlobals.GlobalState.화면_배정대기_코드전환_색 = PendingSwitchFlag


            상점_PGM_배정대기표시()


        Else

            상점_PGM_배정대기표시()


        End If



    End Sub

    Public Sub 상점_PGM_배정대기표시()
        ' Overwrites the edited value with the saved global, so any toggle that was not saved is
        ' lost here.
        FeeDisplayMode = AppGlobals.GlobalState.화면_배달요금_추가요금합산_표시_색

        ' Only 1 and 11 show the UsedImageLabel image. The value 10 and every other value show
        ' UnusedImageLabel.
        Select Case FeeDisplayMode
            Case 1
                ProgramSumDisplayLabel.Image = UsedImageLabel.Image

            Case 11
                ProgramSumDisplayLabel.Image = UsedImageLabel.Image

            Case 10
                ProgramSumDisplayLabel.Image = UnusedImageLabel.Image

            Case Else
                ProgramSumDisplayLabel.Image = UnusedImageLabel.Image

        End Select


        ' PendingSwitchFlag is reloaded from its global in the same way.
        PendingSwitchFlag = AppGlobals.GlobalState.화면_배정대기_코드전환_색

        ' Only 1 shows the UsedImageLabel image, and every other value shows UnusedImageLabel.
        Select Case PendingSwitchFlag
            Case 1
                AssignWaitSwitchLabel.Image = UsedImageLabel.Image

            Case Else
                AssignWaitSwitchLabel.Image = UnusedImageLabel.Image

        End Select
    End Sub
    ''' <summary>
    ''' Builds and runs one update for the current StoreCode that stores both settings. Each integer
    ''' is turned into text by concatenation, so 11 goes in as "11". The global string keeps the
    ''' full statement.
    ''' </summary>
    Public Sub 배달요금_추가요금합산_표시_설정(ByVal I_상점콜당차감금액합산보기 As Integer, ByVal I_상점배정대기전환허용여부 As Integer)
        Dim sI_상점차감금액_배정대기여부_통합설정SQLcmd As String = ""

        AppGlobals.GlobalState.S_관리_상점배정대기_배달추가요금 = StringTable.StringTable.GetResourceString(441158)

        AppGlobals.GlobalState.S_관리_상점배정대기_배달추가요금 = AppGlobals.GlobalState.S_관리_상점배정대기_배달추가요금 & StringTable.StringTable.GetResourceString(441200) & I_상점콜당차감금액합산보기 & StringTable.StringTable.GetResourceString(441238)
        ' Holds a shorter text for the log entry that contains the same values but not the store
        ' condition.
        sI_상점차감금액_배정대기여부_통합설정SQLcmd = StringTable.StringTable.GetResourceString(441248) & I_상점콜당차감금액합산보기


        ' Only the value 1 picks the first pair of fragments. Any other value, including 0 or 2,
        ' takes the Else branch.
        If (I_상점배정대기전환허용여부 = 1) Then

            AppGlobals.GlobalState.S_관리_상점배정대기_배달추가요금 = AppGlobals.GlobalState.S_관리_상점배정대기_배달추가요금 & StringTable.StringTable.GetResourceString(441258)
            sI_상점차감금액_배정대기여부_통합설정SQLcmd = sI_상점차감금액_배정대기여부_통합설정SQLcmd & StringTable.StringTable.GetResourceString(441302)
        Else
            AppGlobals.GlobalState.S_관리_상점배정대기_배달추가요금 = AppGlobals.GlobalState.S_관리_상점배정대기_배달추가요금 & StringTable.StringTable.GetResourceString(441314)
            sI_상점차감금액_배정대기여부_통합설정SQLcmd = sI_상점차감금액_배정대기여부_통합설정SQLcmd & StringTable.StringTable.GetResourceString(441358)

        End If


        ' The store condition is added to the executed statement only, with StoreCode
        ' quote-doubled.
        AppGlobals.GlobalState.S_관리_상점배정대기_배달추가요금 = AppGlobals.GlobalState.S_관리_상점배정대기_배달추가요금 & StringTable.StringTable.GetResourceString(441370) & Replace(StoreCode, "'", "''") & StringTable.StringTable.GetResourceString(441406)


        ' When the update does not succeed, the pending values are reset to the saved globals and
        ' no log entry is written.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.S_관리_상점배정대기_배달추가요금) = -1 Then
            FeeDisplayMode = AppGlobals.GlobalState.화면_배달요금_추가요금합산_표시_색
            PendingSwitchFlag = AppGlobals.GlobalState.화면_배정대기_코드전환_색
            Exit Sub
        Else

        End If


        ' Reached only when ExecuteSQL did not return -1. It logs the short command text against
        ' StoreCode.
        App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(441416), sI_상점차감금액_배정대기여부_통합설정SQLcmd, StringTable.StringTable.GetResourceString(441446), StoreCode, 0, StringTable.StringTable.GetResourceString(441460))


    End Sub
    Private Sub 상점번호코드_검색옵션수정_블록(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Each tick adds one to ClickCount. From the fourth tick on, the search label is coloured.
    ''' </summary>
    Private Sub OnRetryCounterTick(sender As Object, e As EventArgs)
        ClickCount = ClickCount + 1
        If ClickCount > 3 Then GetSearchLabel.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
    End Sub

    ''' <summary>
    ''' Works in tandem with OnRetryCounterTick. A count of 3 or less is reset to 0, so the admin
    ''' check only runs once more than three counter ticks have built up since the last reset.
    ''' </summary>
    Private Sub OnRefreshTimerTick(sender As Object, e As EventArgs)
        If ClickCount > 3 Then
            PendingRefresh = PendingRefresh
            ' VB's Or evaluates both sides. The button shows for administrators or when
            ' FailedCount is exactly 1, and it is hidden otherwise.
            If AppGlobals.GlobalState.IsAdministrator Or App.DataAccess.ReportBuilder.FailedCount = 1 Then
                AdminButton.Visible = True
            Else
                AdminButton.Visible = False
            End If
        Else
            ClickCount = 0
            GetSearchLabel.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
        End If
    End Sub

    ''' <summary>
    ''' Reads a property of the clicked control through late binding. It acts only from the third
    ''' press on, because SearchClickCount is never reset in this handler.
    ''' </summary>
    Private Sub OnBarcodeMouseDown(sender As Object, e As MouseEventArgs)
        Dim 선택이름 As String = CStr(CallByName(sender, StringTable.StringTable.GetResourceString(441490), CallType.Get))
        SearchClickCount = SearchClickCount + 1
        ' Once the count passes 2, the matching payment button is relabelled, tinted and enabled.
        ' A value that matches none of the three cases changes nothing.
        If SearchClickCount > 2 Then
            Select Case 선택이름
                Case StringTable.StringTable.GetResourceString(441502)
                    GetKcpPaymentInfoButton.Text = StringTable.StringTable.GetResourceString(441516)
                    GetKcpPaymentInfoButton.BackColor = System.Drawing.Color.FromArgb(225, 255, 225)
                    GetKcpPaymentInfoButton.Enabled = True
                Case StringTable.StringTable.GetResourceString(441530)
                    GetKiccPaymentInfoButton.Text = StringTable.StringTable.GetResourceString(441546)
                    GetKiccPaymentInfoButton.BackColor = System.Drawing.Color.FromArgb(225, 255, 225)
                    GetKiccPaymentInfoButton.Enabled = True
                Case StringTable.StringTable.GetResourceString(441560)
                    GetKisPaymentInfoButton.Text = StringTable.StringTable.GetResourceString(441574)
                    GetKisPaymentInfoButton.BackColor = System.Drawing.Color.FromArgb(225, 255, 225)
                    GetKisPaymentInfoButton.Enabled = True
            End Select
        End If
    End Sub

    Private Sub OnPanelMouseUp(sender As Object, e As MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Copies the card-charge form into the fields and then registers the store. The empty-field
    ''' checks show a message, move focus and stop the method.
    ''' </summary>
    Public Sub 카드충전_읽은내역_txt를_변수로()
        ' The required fields are checked in order, and the first empty one gets the message and
        ' the focus.
        If GetDescriptionTextBox.Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(441588), MsgBoxStyle.Critical)
            GetDescriptionTextBox.Focus()
            Exit Sub


        End If


        If GetStockTextBox.Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(441612), MsgBoxStyle.Critical)
            GetStockTextBox.Focus()
            Exit Sub
        End If


        If UnitPriceTextBox.Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(441636), MsgBoxStyle.Critical)
            UnitPriceTextBox.Focus()
            Exit Sub
        End If


        Dim 문자열 As String

        ' In active mode the four boxes are joined into one card number. For example, 4+4+4+4
        ' characters give 16, which passes, while 4+4+4+2 give 14, which is rejected.
        If (ActiveCheckBox.Checked = True) Then
            CardNumberJoined = GetNameTextBox2.Text.Trim & DescriptionTextBox.Text.Trim & StockTextBox.Text.Trim & BarcodeTextBox.Text.Trim


            If (CardNumberJoined.Length = 16) Or (CardNumberJoined.Length = 15) Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(441682), MsgBoxStyle.Critical)
                GetNameTextBox2.Focus()
                Exit Sub
            End If

            ' Active mode also needs CodeTextBox and NameTextBox, which later become DetailAddress
            ' and PayRingPassword.
            If (CodeTextBox.Text.Trim = "") Or (NameTextBox.Text.Trim = "") Then
                MsgBox(StringTable.StringTable.GetResourceString(441712), MsgBoxStyle.Critical)
                CodeTextBox.Focus()
                Exit Sub
            End If
        Else

        End If


        ' GetActiveCheckBox3 must be checked, otherwise registration stops. When it is checked,
        ' ChargeCount is set to 1.
        If (GetActiveCheckBox3.Checked = True) Then
            ChargeCount = 1

        ElseIf (GetActiveCheckBox3.Checked = False) Then
            MsgBox(StringTable.StringTable.GetResourceString(441744), MsgBoxStyle.Critical)
            Exit Sub

        End If


        ChargeStoreCode = StoreCode

        StoreBranch = NameBox.Text.Trim

        CardNumber1 = GetDescriptionTextBox.Text.Trim

        CardNumber2 = GetStockTextBox.Text.Trim

        BusinessNumber2 = UnitPriceTextBox.Text.Trim

        CardNumber4 = SupplierTextBox.Text.Trim
        City = GetPriceTextBox2.Text.Trim

        District = GetCodeTextBox.Text.Trim


        ' ChargeAmount records active mode as 1 or 0. DetailAddress and PayRingPassword are set
        ' only when it is 1, so in inactive mode they keep earlier values.
        If (ActiveCheckBox.Checked = True) Then

            ChargeAmount = 1

            CardNumberJoined = GetNameTextBox2.Text.Trim & DescriptionTextBox.Text.Trim & StockTextBox.Text.Trim & BarcodeTextBox.Text.Trim
            DetailAddress = CodeTextBox.Text

            PayRingPassword = NameTextBox.Text

        Else

            ChargeAmount = 0

        End If

        ' CInt throws if _selectedStoreId cannot be converted to an integer.
        ChargeLimit = CInt(_selectedStoreId)
        ContactName = AppGlobals.GlobalState.ManagerName
        AgencyCode = 대리점코드

        Address = AddressBox.Text
        BusinessNumber = MobilePhoneInput.Text
        Memo = PhoneInput.Text


        Note = StoreNote

        문자열 = ""

        문자열 = PayRing상점등록(AppGlobals.GlobalState.CurrentUser, StoreBranch, AgencyCode,
                            CardNumber2, City, District, BusinessNumber, Memo, Note, "", Address, "")

        ' A result containing the resource marker is blanked. 카드충전_상점자료_기록하기 then runs whatever
        ' the registration returned.
        If 문자열.IndexOf(StringTable.StringTable.GetResourceString(441806)) >= 0 Then
            문자열 = ""
        End If

        카드충전_상점자료_기록하기()


    End Sub
End Class
End Namespace
