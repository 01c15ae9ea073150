' Loads the courier row selected in ResultsGrid into the form's variables and controls, then calls
' the readers for withdrawal options, rate bands, certification and balance in a fixed order. Many
' values are stored next to a copy taken at the same moment (CellValueCopies, CodFlagCopy,
' BlockedFlagCopy, PhoneNumberCopy), so the copy still holds the loaded value after the working
' one is edited. The linked-account section runs only when AppSettings.Defaults.RetryCount is
' positive and fills shared settings from one QueryRecord call. The certify handler stops
' CheckBox10 being ticked by hand and asks before it is cleared.
Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    Dim DriverCode As String
    Dim AccountHolder As String
    Dim Remark As String
    Dim CodFlag As Integer
    Dim CodFlagCopy As Integer
    ''' <summary>
    ''' Grid cells 1 through 23 are read, so CellValues and CellValueCopies need at least 23 slots
    ''' and cell 0 is never copied.
    ''' </summary>
    Const CellCount As Integer = 23

    Sub 기사_선택된_배달원자료_읽어오기()

        ' A line that throws stops the read, says so and clears the inputs, so values left from
        ' the previously selected courier are neither shown nor saved for this one.
        If ResultsGrid.CurrentRow Is Nothing Then Exit Sub
        ' The handler is set after the empty-row check, so having no current row exits quietly and
        ' clears nothing.
        On Error GoTo ReadFailed
        ' Shown before any cell is read; ReadFailed hides it again if a read fails.
        RenameDriverButton.Visible = True

        Dim k As Integer
        ' Cell k goes to slot k-1: k=1 fills slot 0 and k=23 fills slot 22.
        For k = 1 To CellCount
            CellValues(k - 1) = ResultsGrid.CurrentRow.Cells(k).Value.ToString()
            CellValueCopies(k - 1) = ResultsGrid.CurrentRow.Cells(k).Value.ToString()
        Next

        ' Val takes the leading numeric part of the text, so "12ab" gives 12 and text with no
        ' leading number gives 0.
        DriverId = Val(ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(379958)).Value.ToString())
        Label8.Text = AppGlobals.GlobalState.TitlePrefix & StringTable.StringTable.GetResourceString(379968) & DriverId
        DriverCode = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(379974)).Value.ToString()

        ChargeAmount = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(379982)).Value
        DriverStatusCopy = ChargeAmount
        OwnerName = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380000)).Value.ToString()

        BranchCode = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380010)).Value
        CourierName = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380024)).Value.ToString().Trim()
        CurrentGroup = CourierName

        AppGlobals.GlobalState.iRider_대상_기사_출금계좌_배달대행시용장사금지 = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380032)).Value

        ' Only the value 1 gives the sky-blue caption; 0 or any other value gives the yellow one.
        If AppGlobals.GlobalState.iRider_대상_기사_출금계좌_배달대행시용장사금지 = 1 Then
            RenameDriverButton.Text = StringTable.StringTable.GetResourceString(380054)
            RenameDriverButton.BackColor = Color.SkyBlue
        Else
            RenameDriverButton.BackColor = Color.Yellow
            RenameDriverButton.Text = StringTable.StringTable.GetResourceString(380068)
        End If

        BlockedFlag = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380080)).Value

        ContactPhone = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380104)).Value.ToString().Trim()

        Remark = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380128)).Value.ToString().Trim()

        PreviousRemark = Remark

        DeliveryCount = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380150)).Value

        ' Only exactly 1 ticks PrintCheckBox; every other value leaves it unticked.
        If DeliveryCount = 1 Then
            PrintCheckBox.Checked = True
        Else
            PrintCheckBox.Checked = False
        End If

        CodFlag = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380180)).Value
        CodFlagCopy = CodFlag

        ' CodFlag was copied first, so CodFlagCopy keeps the loaded value whatever happens to the
        ' checkbox later.
        If CodFlag = 1 Then
            LicenseCheckBox.Checked = True
        Else
            LicenseCheckBox.Checked = False
        End If

        BlockedFlagCopy = BlockedFlag
        PhoneNumberCopy = ContactPhone

        Capacity = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380198)).Value

        ' Cleared before the bit routine runs, so no option from the previous courier remains if
        ' that routine sets only some of them.
        ExtraOption1 = 0
        ExtraOption2 = 0
        ExtraOption3 = 0

        Call BIT_연산하기_해당추가옵션_값_구하기_20180820()

        ExtraAmount = 0

        ' These are cleared outside the RetryCount test, so when the account block is skipped they
        ' stay empty instead of keeping the previous courier's account data.
        BankName = ""
        AccountHolder = ""
        AccountNumber = ""
        Amount = 0

        DriverMemo = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380214)).Value
        AppSettings.Defaults.ServerRegion = ""
        OwnerMemo = ""
        AppSettings.Defaults.ServerVersion = ""
        AccountOwner = ""
        BankNameCopy = ""
        AccountNumberCopy = ""
        If AppSettings.Defaults.RetryCount > 0 Then

            Dim searchKey As String
            Dim accountState As Integer
            Dim extraText1 As String
            Dim extraText2 As String
            Dim extraText3 As String
            Dim resultMemo As String
            Dim resultCode As Long
            Dim resultCount As Long
            Dim tempText As String

            OwnerMemo = ""
            AccountOwner = ""
            HasLinkedAccount = False

            searchKey = ""
            accountState = 0
            extraText1 = ""
            extraText3 = ""
            extraText2 = ""
            resultMemo = ""
            resultCode = 0
            resultCount = 0

            AppSettings.Defaults.ProxyPassword = DriverCode
            AccountOwner = ""
            OwnerMemo = ""
            Label7.Text = ""
            Label6.Text = ""
            tempText = ""

            ' HasLinkedAccount, accountState, BankName, AccountNumber, AccountHolder, Amount and
            ' ExtraAmount are all read after this call, so the branches below depend on what it
            ' leaves in those arguments.
            Call App.DataAccess.ReportBuilder.QueryRecord(StringTable.StringTable.GetResourceString(380226), HasLinkedAccount, AccountOwner, OwnerMemo, searchKey, DriverCode, accountState, BankName, AccountNumber, AccountHolder, resultMemo, Amount, ExtraAmount, resultCount, AppSettings.Defaults.Checksum)

            ' OwnerMemo flows to ServerRegion, BankNameCopy and Label6, and AccountOwner to
            ' ServerVersion, AccountNumberCopy and Label7, whether or not an account is linked.
            AppSettings.Defaults.ServerRegion = OwnerMemo
            AppSettings.Defaults.ServerVersion = AccountOwner
            AppSettings.Defaults.ServerHost = AppSettings.Defaults.Checksum

            BankNameCopy = AppSettings.Defaults.ServerRegion
            AccountNumberCopy = AppSettings.Defaults.ServerVersion
            Label7.Text = AppSettings.Defaults.ServerVersion
            Label6.Text = AppSettings.Defaults.ServerRegion

            If HasLinkedAccount = True Then
                ActiveCheckBox.Checked = True
                ExpiredCheckBox2.Enabled = True
                ExpiredCheckBox2.Checked = False
                ListPanel.Enabled = True
                ' State 1 keeps the defaults just set; state 2 ticks both boxes and locks
                ' ExpiredCheckBox2 and ListPanel; any other state, such as 0, unticks
                ' ActiveCheckBox even though an account is linked.
                Select Case accountState
                    Case 1
                        ActiveCheckBox.Checked = True
                        ExpiredCheckBox2.Enabled = True
                        ExpiredCheckBox2.Checked = False
                        ListPanel.Enabled = True
                    Case 2
                        ExpiredCheckBox2.Checked = True
                        ActiveCheckBox.Checked = True
                        ExpiredCheckBox2.Enabled = False
                        ListPanel.Enabled = False
                    Case Else
                        ActiveCheckBox.Checked = False
                        ExpiredCheckBox2.Checked = False
                        ListPanel.Enabled = True

                End Select

                ' The text is trimmed first, so a value of only spaces counts as blank and leaves
                ' Panel3 visible.
                If AppSettings.Defaults.ServerVersion.Trim <> "" Then
                    Panel3.Visible = False
                Else
                    Panel3.Visible = True
                End If


                TabControl01.TabPages.Item(2).Text = StringTable.StringTable.GetResourceString(380234)

                Label7.Text = AccountOwner
                Label6.Text = OwnerMemo

                NameTextBox2.Text = BankName

                GradeComboBox.Text = AccountNumber
                SearchTextBox3.Text = AccountHolder

                ' Int rounds toward negative infinity, so 1234.7 shows as 1234 and -1.5 as -2.
                QuantityInput.Text = Int(Amount)

            Else

                ' With no linked account, the bank inputs on this form and the labels and panel on
                ' Frm_상점_기사_가상계좌할당하기2021 are reset.
                Panel3.Visible = True

                AppSettings.Defaults.AcceptEula = False

                ActiveCheckBox.Checked = False
                ComboBox01.Text = ""
                NameTextBox2.Text = ""
                GradeComboBox.Text = ""
                SearchTextBox3.Text = ""
                QuantityInput.Text = StringTable.StringTable.GetResourceString(380286)

                ExpiredCheckBox2.Checked = False
                ActiveCheckBox.Checked = False
                ExpiredCheckBox2.Checked = False
                ListPanel.Enabled = True
                ' Referring to My.Forms creates that form's default instance if none exists yet.
                My.Forms.Frm_상점_기사_가상계좌할당하기2021.Label7.Text = ""
                My.Forms.Frm_상점_기사_가상계좌할당하기2021.Label6.Text = ""
                My.Forms.Frm_상점_기사_가상계좌할당하기2021.Panel3.Visible = True


                TabControl01.TabPages.Item(2).Text = StringTable.StringTable.GetResourceString(380292)

            End If

        End If

        ' Reset to 0 before the withdrawal options are read, so a missing option does not carry
        ' the previous courier's fee.
        WithdrawalFee = 0

        Call 기사_추가_출금_옵션읽어오기()
        Call 기사_추가설정_구간요금_읽어오기()

        IsInsured = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380348)).Value
        LoginLimitCopy = IsInsured

        IsPrepaid = ResultsGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(380366)).Value

        OldSeniority = IsPrepaid

        ' Runs after every variable above is set, so the text boxes show this courier's values.
        Call 기사_변수내용을text로옮기기()


        Call 해당기사_버턴표시하기_2025()

        ' Reset before the certification read; Age, Grade and IsSuspended2 are tested only after
        ' it, so the branch below depends on what that read leaves in them.
        CertificationStep = 0

        Call 기사인증정보_읽어오기()
        ' All five boxes are cleared first, so only the Age = 1 branch can tick CheckBox10.
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox92.Checked = False
        CheckBox8.Checked = False
        RetiredCheckBox.Checked = False


        If Age = 1 Then


            CheckBox10.Checked = True
            Call 기사인증_기사_변수내용을text로옮기기()


            ' Grade 1 disables Button4 and IsSuspended2 = 1 disables Button7; any other value
            ' enables each.
            If Grade = 1 Then
                CheckBox10.Checked = True
                Button4.Enabled = False
            Else
                Button4.Enabled = True
            End If

            If IsSuspended2 = 1 Then
                Button7.Enabled = False
            Else
                Button7.Enabled = True
            End If
        Else
            Call 기사인증_기사_선택된_배달원자료_읽어오기_20250327이전자료()
        End If

        ' The balance is read last, and its box is then disabled and greyed so it can't be edited.
        Call 기사_잔액읽어오기()
        CB_선택기사_엑셀잔액_TextBox.Enabled = False
        CB_선택기사_엑셀잔액_TextBox.BackColor = Color.WhiteSmoke
        Exit Sub

' Errors from the called readers that they don't handle themselves also end here, so a failure
' deep in the chain stops the whole load.
ReadFailed:
        RenameDriverButton.Visible = False
        MsgBox(Err.Description, vbCritical)
        ' Resume clears the error and leaves the handler, and On Error Resume Next keeps a failure
        ' while clearing from coming back to ReadFailed.
        Resume ClearInputs
ClearInputs:
        On Error Resume Next
        기사_입력항목을clear하기()


    End Sub

    ''' <summary>
    ''' A ticked CheckBox10 is shown an error and unticked; clearing it asks first, where Yes keeps
    ''' it cleared and No ticks it again.
    ''' </summary>
    Private Sub OnCertifyCheckedChanged(sender As Object, e As EventArgs)

        If CheckBox10.Checked = True Then
            MsgBox(StringTable.StringTable.GetResourceString(380384), vbCritical)
            CheckBox10.Checked = False
        Else
            If MsgBox(StringTable.StringTable.GetResourceString(380428), vbYesNo) = vbYes Then
                CheckBox10.Checked = False
            Else
                CheckBox10.Checked = True
            End If

        End If

    End Sub

End Class
End Namespace
