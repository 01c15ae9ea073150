' Handles input and loading for a card registration form. Key handlers move focus through the
' phone, mobile and bank boxes and drop selected characters. The save button sets a work mode and
' passes control to the 자료변수입력점검_KSNET check. The refresh button fills the form from
' AppGlobals.GlobalState, splitting stored phone and business numbers into their boxes by length.
' Helper routines split a phone string into three parts, count rows matching the shop name through
' DataAccess2.ServerRegistry.Server06, and point Server06 at a server and database whose names and
' credentials are built from StringTable resources.
Namespace ZENNENO
Partial Public Class frm_카드접수_KS_NET_CALL25
    Inherits Form

    Private Sub EmptyHandler1(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PhonePart2TextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PhonePart2TextBox.KeyUp
        ' Moves focus on once the box holds 4 or more characters. Focus order is PhonePart2, PhonePart3,
        ' MobilePart1, MobilePart2, MobilePart3, Bank.
        If Len(GetPhonePart2TextBox().Text) > 3 Then GetPhonePart3TextBox().Focus()
    End Sub

    Private Sub PhonePart3TextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PhonePart3TextBox.KeyUp
        If Len(GetPhonePart3TextBox().Text) > 3 Then GetMobilePart1TextBox().Focus()
    End Sub

    Private Sub MobilePart1TextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MobilePart1TextBox.KeyUp
        ' The first mobile box advances at 3 characters, one fewer than its neighbours.
        If Len(GetMobilePart1TextBox().Text) > 2 Then GetMobilePart2TextBox().Focus()
    End Sub

    Private Sub MobilePart2TextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MobilePart2TextBox.KeyUp
        If Len(GetMobilePart2TextBox().Text) > 3 Then GetMobilePart3TextBox().Focus()
    End Sub

    Private Sub MobilePart3TextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MobilePart3TextBox.KeyUp
        ' At four characters the last mobile box hands focus to the bank box, so a fifth keystroke
        ' lands there rather than in the mobile number.
        If Len(GetMobilePart3TextBox().Text) > 3 Then GetBankTextBox().Focus()
    End Sub

    Private Sub SubmitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' WorkMode is set to 4 before the check runs, so 자료변수입력점검_KSNET and anything it calls see
        ' mode 4 in GlobalState.
        AppGlobals.GlobalState.WorkMode = 4
        자료변수입력점검_KSNET()
    End Sub

    Private Sub EmptyHandler2(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub LinkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Process.Start passes the resource string to the shell, which opens it with whatever
        ' program is registered for that kind of target.
        System.Diagnostics.Process.Start(StringTable.StringTable.GetResourceString(1444060))
    End Sub

    Private Sub EmptyHandler3(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub EmptyHandler4(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub EmptyHandler5(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub EmptyHandler6(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub EmptyHandler7(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Each typed character is compared against sixteen StringTable resources. A match beeps and
    ''' replaces the character with ChrW(0), which stops it from being inserted into the box.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = StringTable.StringTable.GetResourceString(1444208) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444214) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444220) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444226) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444232) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444238) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444244) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444250) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444256) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444262) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444268) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444274) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444280) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444286) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444292) Or
           e.KeyChar = StringTable.StringTable.GetResourceString(1444298) Then
            Beep()
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub MainTabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged
        ' Tab 0 shows the registration panel and resets its count label. Choosing tab 1 sets the
        ' index straight back to 0, which raises this event again and runs the Case 0 branch, so
        ' the second tab never stays selected.
        Select Case GetMainTabControl().SelectedIndex
            Case 0
                GetCardRegistrationPanel().Visible = True
                GetCardRegistrationCountLabel().Text = StringTable.StringTable.GetResourceString(1444304)
            Case 1
                GetMainTabControl().SelectedIndex = 0
        End Select
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshButton.Click

        ' The six phone and mobile boxes are blanked first, so a stored number whose length
        ' matches no case leaves them empty rather than holding earlier values.
        GetBusinessAddressBox().Text = AppGlobals.GlobalState.AgentCode
        GetPhonePart1TextBox().Text = ""
        GetPhonePart2TextBox().Text = ""
        GetPhonePart3TextBox().Text = ""
        GetMobilePart1TextBox().Text = ""
        GetMobilePart2TextBox().Text = ""
        GetMobilePart3TextBox().Text = ""

        If AppGlobals.GlobalState.PhoneNumber1 <> "" Then
            ' The layout is chosen by how many characters the stored number has beyond 11, and one
            ' separator is expected between parts. For example, 02-123-4567 has 11 characters,
            ' takes Case 0 and gives 02, 123, 4567. Likewise 010-1234-5678 has 13 characters,
            ' takes Case 2 and gives 010, 1234, 5678. Shorter numbers produce a negative case and
            ' 14 characters reaches Case 3; both leave the boxes blank.
            Select Case AppGlobals.GlobalState.PhoneNumber1.Length - 11
                Case 0
                    GetPhonePart1TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber1, 1, 2)
                    GetPhonePart2TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber1, 4, 3)
                    GetPhonePart3TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber1, 8, 4)
                    Exit Select

                Case 1
                    GetPhonePart1TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber1, 1, 3)
                    GetPhonePart2TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber1, 5, 3)
                    GetPhonePart3TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber1, 9, 4)
                    Exit Select

                Case 2
                    GetPhonePart1TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber1, 1, 3)
                    GetPhonePart2TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber1, 5, 4)
                    GetPhonePart3TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber1, 10, 4)
                    Exit Select

                Case 3
            End Select
        End If

        ' PhoneNumber2 follows the same length-based split as PhoneNumber1, filling the
        ' three mobile boxes.
        If AppGlobals.GlobalState.PhoneNumber2 <> "" Then
            Select Case AppGlobals.GlobalState.PhoneNumber2.Length - 11
                Case 0
                    GetMobilePart1TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber2, 1, 2)
                    GetMobilePart2TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber2, 4, 3)
                    GetMobilePart3TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber2, 8, 4)
                    Exit Select

                Case 1
                    GetMobilePart1TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber2, 1, 3)
                    GetMobilePart2TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber2, 5, 3)
                    GetMobilePart3TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber2, 9, 4)
                    Exit Select

                Case 2
                    GetMobilePart1TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber2, 1, 3)
                    GetMobilePart2TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber2, 5, 4)
                    GetMobilePart3TextBox().Text = Mid(AppGlobals.GlobalState.PhoneNumber2, 10, 4)
                    Exit Select

                Case 3
            End Select
        End If

        ' A 10-character business registration number is split 3-2-5 with no separators, so
        ' 1234567890 becomes 123, 45 and 67890. Any other length clears all three boxes.
        If AppGlobals.GlobalState.BusinessRegistrationNumber.Length = 10 Then
            GetBusinessNumberPart1TextBox().Text = Mid(AppGlobals.GlobalState.BusinessRegistrationNumber, 1, 3)
            GetBusinessNumberPart2TextBox().Text = Mid(AppGlobals.GlobalState.BusinessRegistrationNumber, 4, 2)
            GetBusinessNumberPart3TextBox().Text = Mid(AppGlobals.GlobalState.BusinessRegistrationNumber, 6, 5)
        Else
            GetBusinessNumberPart1TextBox().Text = ""
            GetBusinessNumberPart2TextBox().Text = ""
            GetBusinessNumberPart3TextBox().Text = ""
        End If

        GetBankTextBox().Text = ""
        GetResidentNumberPart1TextBox().Text = ""
        GetResidentNumberPart2TextBox().Text = ""

        ' A new ScriptInterface becomes the browser's ObjectForScripting, which exposes its public
        ' members to script running in the loaded page.
        GetCustomerMapBrowser().ObjectForScripting = New ScriptInterface

        AppGlobals.GlobalState.FeeType = 1

        GetTotalLabel().Text = AppGlobals.GlobalState.RequestAmount
        GetCardFieldLabel2().Text = AppGlobals.GlobalState.RequestAmountText

        GetBusinessNameBox().Text = AppGlobals.GlobalState.RequestAmount


        GetResidentNumberPart1TextBox().Text = ""
        GetResidentNumberPart2TextBox().Text = ""


        ' Resident number, business number and memo are copied from GlobalState into form members.
        ' CardType also receives the resident number.
        _residentNumber = AppGlobals.GlobalState.ResidentNumber
        _businessNumber = AppGlobals.GlobalState.BusinessNumber
        Memo = AppGlobals.GlobalState.MemoText
        CardType = AppGlobals.GlobalState.ResidentNumber
        _businessNumber = AppGlobals.GlobalState.BusinessNumber

        GetNotesBox().Text = StringTable.StringTable.GetResourceString(1444344)
        GetSummaryBox().Text = StringTable.StringTable.GetResourceString(1445144)
        GetNoteRichTextBox().Text = StringTable.StringTable.GetResourceString(1445322)
        GetLogRichTextBox().Text = StringTable.StringTable.GetResourceString(1446122)

        ' Both branches end on tab 0. The tab-change handler runs only if the selected index
        ' actually changes.
        If AppGlobals.GlobalState.CalculationMode = 2 Then
            GetMainTabControl().SelectedIndex = 0
        Else
            GetMainTabControl().SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Counts rows that match the shop name through Server06 and stores the count in
    ''' DuplicateCount. A blank or whitespace-only name returns at once and leaves DuplicateCount
    ''' unchanged.
    ''' </summary>
    Public Sub 계좌번호_중복여부_확인하기()

        If ShopName.Trim = "" Then
            Exit Sub
        End If
        AppGlobals.GlobalState.strSQL = StringTable.StringTable.GetResourceString(1447056)
        ' Before the shop name is concatenated into the SQL text, one resource string is removed
        ' from it and each single quote is doubled, so O'Neil becomes O''Neil.
        AppGlobals.GlobalState.strSQL = AppGlobals.GlobalState.strSQL + StringTable.StringTable.GetResourceString(1447112) + Replace(Replace(ShopName, StringTable.StringTable.GetResourceString(1447194), ""), "'", "''") + StringTable.StringTable.GetResourceString(1447200)
        DuplicateCount = 0
        ' A resource prefix is joined to the returned value before Long.Parse. If the combined
        ' text is not a valid number, Long.Parse throws and DuplicateCount keeps the 0 set on the
        ' line above.
        DuplicateCount = Long.Parse(StringTable.StringTable.GetResourceString(1447210) + DataAccess2.ServerRegistry.Server06.GetOneValue(AppGlobals.GlobalState.strSQL))
    End Sub

    ''' <summary>
    ''' Splits a phone string into three ByRef parts according to how far its trimmed length exceeds
    ''' 11. All three parts are cleared first, so short or unmatched input returns three empty
    ''' strings.
    ''' </summary>
    Public Sub 전화번호분리(ByRef TEL1 As String, ByRef TEL2 As String, ByRef TEL3 As String, ByVal Stel As String)

        TEL1 = ""
        TEL2 = ""
        TEL3 = ""

        ' Stel is passed ByVal, so trimming it here does not change the caller's string.
        Stel = Stel.Trim()
        If Len(Stel.Trim()) < 11 Then
            Exit Sub
        End If

        ' With 11 characters, the parts are filled 2-3-4 only when the first two characters equal
        ' a resource value; otherwise they stay empty. With 12 characters, a match on another
        ' resource gives 2-4-4 and anything else gives 3-3-4. With 13 characters the layout is
        ' always 3-4-4, so 010-1234-5678 gives 010, 1234, 5678. Fourteen or more characters match
        ' no case.
        Select Case Len(Stel.Trim()) - 11
            Case 0
                If Mid(Stel, 1, 2) = StringTable.StringTable.GetResourceString(1447216) Then
                    TEL1 = Mid(Stel, 1, 2)
                    TEL2 = Mid(Stel, 4, 3)
                    TEL3 = Mid(Stel, 8, 4)
                Else

                End If
                Exit Select

            Case 1

                If Mid(Stel, 1, 2) = StringTable.StringTable.GetResourceString(1447224) Then
                    TEL1 = Mid(Stel, 1, 2)
                    TEL2 = Mid(Stel, 4, 4)
                    TEL3 = Mid(Stel, 9, 4)
                Else
                    TEL1 = Mid(Stel, 1, 3)
                    TEL2 = Mid(Stel, 5, 3)
                    TEL3 = Mid(Stel, 9, 4)
                End If
                Exit Select

            Case 2
                TEL1 = Mid(Stel, 1, 3)
                TEL2 = Mid(Stel, 5, 4)
                TEL3 = Mid(Stel, 10, 4)
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Assembles connection settings from StringTable resources, records the server, database and
    ''' port 1433 in GlobalState, and hands them to Server06.SetServer together with the user id and
    ''' password.
    ''' </summary>
    Public Sub DBconnection4_KSNET서버()
        Dim keyA, keyB, serverPart1, serverPart2, serverPart3, databasePart1, databasePart2, databasePart3, databasePart4 As Object
        Dim port As Integer
        Dim userId As String = ""
        port = 1433
        Dim password As String
        Dim serverName As String = StringTable.StringTable.GetResourceString(1447232)
        keyA = StringTable.StringTable.GetResourceString(1447240)
        keyB = StringTable.StringTable.GetResourceString(1447268)
        Dim databaseName As String = StringTable.StringTable.GetResourceString(1447288) + Mid(keyB, 7, 4)
        userId = StringTable.StringTable.GetResourceString(1447300)
        databaseName = Mid(keyA, 5, 4) + Mid(keyB, 1, 4)
        password = StringTable.StringTable.GetResourceString(1447328)
        AppGlobals.GlobalState.DbPort = 1433
        AppGlobals.GlobalState.DbServer = ""
        serverPart1 = StringTable.StringTable.GetResourceString(1447362)
        serverPart2 = StringTable.StringTable.GetResourceString(1447370)
        serverPart3 = StringTable.StringTable.GetResourceString(1447378)
        ' The server and database names are each joined from several resource fragments with &,
        ' which turns the Object variables into one string.
        AppGlobals.GlobalState.DbServer = serverPart1 & serverPart2 & serverPart3
        databasePart1 = StringTable.StringTable.GetResourceString(1447388)
        databasePart2 = StringTable.StringTable.GetResourceString(1447400)
        databasePart3 = StringTable.StringTable.GetResourceString(1447416)
        databasePart4 = StringTable.StringTable.GetResourceString(1447430)
        AppGlobals.GlobalState.DbName = databasePart1 & databasePart2 & databasePart3 & databasePart4
        databaseName = AppGlobals.GlobalState.DbName
        serverName = AppGlobals.GlobalState.DbServer
        ' databaseName and serverName are reassigned from GlobalState just before this call, so
        ' SetServer receives the concatenated names rather than the values computed earlier.
        DataAccess2.ServerRegistry.Server06.SetServer(serverName, databaseName, userId, password, port)
    End Sub
End Class
End Namespace
