' Fills a card registration form from the shared GlobalState values, lets the user look up an
' address in an embedded browser page, and validates every input before saving. On Load the stored
' record is copied into the text boxes, and digit strings are split into three-part boxes by their
' length. The address search shows the footer panel and the browser, and 카드_주소검색_결과처리 later reads
' the result back from GlobalState and hides the footer. 자료변수입력점검 copies the fields into members
' and checks them in a fixed order, stopping at the first failure. Only after the user confirms
' does it connect, check for duplicates and save.
Imports CefSharp
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_카드접수_KCP_CALL25
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled from GlobalState.c_ExtraParameter when the form loads.
    ''' </summary>
    Private ExtraParameter As String

    Private Sub HandleUnusedEvent(e As Object, g As EventArgs)

    End Sub

    Private Sub OnHelpLinkClick(e As Object, g As EventArgs)

        Process.Start("http://intra.lorvomex.com/homepage/notice/notice_view.asp?sSearchType=All&sSearchText=&iNo=903&iPage=1&iScrollY=78")
    End Sub

    Private Sub OnSpareClick1(e As Object, g As EventArgs)

    End Sub

    Private Sub OnSpareClick2(e As Object, g As EventArgs)

    End Sub

    Private Sub OnSpareClick3(e As Object, g As EventArgs)

    End Sub

    Private Sub OnSpareClick4(e As Object, g As EventArgs)

    End Sub

    Private Sub OnSpareClick5(e As Object, g As EventArgs)

    End Sub

    ''' <summary>
    ''' Rejects a fixed set of shell and markup characters, plus eight more taken from the string
    ''' table. VB's Or does not short-circuit, so all eight resource lookups run on every key press.
    ''' </summary>
    Private Sub OnInputKeyPressBlockChars(e As Object, g As KeyPressEventArgs)
        If g.KeyChar = "\" Or g.KeyChar = "|" Or g.KeyChar = "&" Or g.KeyChar = ";" Or g.KeyChar = "'" Or g.KeyChar = "<" Or g.KeyChar = ">" Or g.KeyChar = "`" Or
           g.KeyChar = StringTable.StringTable.GetResourceString(1417056) Or g.KeyChar = StringTable.StringTable.GetResourceString(1417062) Or
           g.KeyChar = StringTable.StringTable.GetResourceString(1417068) Or g.KeyChar = StringTable.StringTable.GetResourceString(1417074) Or
           g.KeyChar = StringTable.StringTable.GetResourceString(1417080) Or g.KeyChar = StringTable.StringTable.GetResourceString(1417086) Or
           g.KeyChar = StringTable.StringTable.GetResourceString(1417092) Or g.KeyChar = StringTable.StringTable.GetResourceString(1417098) Then
            ' Beeps, then overwrites the typed character so the blocked key does not reach the
            ' box.
            Beep()
            g.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Called once an address search finishes. It always hides the footer panel that
    ''' ShowAddressSearchPage made visible. When c_Ret_Found is false the zip and address boxes are
    ''' left as they were; otherwise they take the returned zip number and address, and focus moves
    ''' to the detail input.
    ''' </summary>
    Public Sub 카드_주소검색_결과처리()
        GetFooterPanel().Visible = False
        If GlobalState.c_Ret_Found = False Then
        Else
            GetZipCodeTextBox().Text = GlobalState.c_Ret_ZipNo
            GetSearchedAddressTextBox().Text = GlobalState.c_Ret_Address
            GetInputTextBox().Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the address search in the browser view, seeded with whatever is already in the address
    ''' box.
    ''' </summary>
    Private Sub ShowAddressSearchPage(e As Object, g As EventArgs) Handles AddressSearchButton.Click
        GetFooterPanel().Visible = True
        Dim yourString As String = GetSearchedAddressTextBox().Text.Trim
        GetBrowserView().BringToFront()
        GetBrowserView().ScrollBarsEnabled = False
        ' The keyword is URL-encoded with Encoding.Default, the system ANSI code page, rather than
        ' UTF-8. The view's current width and height are sent so the page can size itself to the
        ' control.
        GetBrowserView().Navigate("http://www.juso.go.kr/pp_SOP_Event_200/searchPostPop.web?sopEventKey=2008000002&KeyWord=" & System.Web.HttpUtility.UrlEncode(yourString.Trim, System.Text.Encoding.Default) & "&CurrentPage=1&SetPage=15&Width=" & GetBrowserView().Width & "&Height=" & GetBrowserView().Height)
        GetBrowserView().Visible = True
    End Sub


    ''' <summary>
    ''' Only tab 0 is usable: choosing it shows the main panel and sets the status label to "01".
    ''' </summary>
    Private Sub OnModeSelectionChanged(e As Object, g As EventArgs) Handles MainTabs.SelectedIndexChanged
        Select Case GetMainTabs().SelectedIndex
            Case 0
                GetMainPanel().Visible = True
                GetStatusLabel2().Text = "01"
            Case 1
                '일반가맹점은 없으므로 결제사 징수로 돌려준다.
                GetMainTabs().SelectedIndex = 0
        End Select
    End Sub

    Private Sub OnCancelClick(e As Object, g As EventArgs) Handles KcpCloseButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the value of the first entry box into the approval password box.
    ''' </summary>
    Private Sub OnCopyFieldClick(e As Object, g As EventArgs)
        GetApprovalPasswordBox().Text = GetEntryTextBox1().Text
    End Sub

    ''' <summary>
    ''' Load handler. It clears the three-part phone and mobile boxes first, so any number whose
    ''' length matches no case leaves them empty.
    ''' </summary>
    Private Sub PopulateFormFromRecord(e As Object, g As EventArgs) Handles Me.Load
        GetTextBox10().Text = GlobalState.c_RecordName
        GetKcpPhonePart1TextBox().Text = ""
        GetKcpPhonePart2TextBox().Text = ""
        GetKcpPhonePart3TextBox().Text = ""
        GetKcpMobilePart1TextBox().Text = ""
        GetKcpMobilePart2TextBox().Text = ""
        GetKcpMobilePart3TextBox().Text = ""

        Dim inputCardNumTemp As String = GlobalState.c_CardNumber
        ' Hyphens are stripped only from the card number value; the account number below is used
        ' exactly as stored.
        If inputCardNumTemp.Trim <> "" Then
            inputCardNumTemp = inputCardNumTemp.Replace("-", "").Trim
        End If

        If inputCardNumTemp = "" Then
        Else
            ' Mid is 1-based, and lengths 9 through 12 choose a split. For example,
            ' "010-1234-5678" becomes "01012345678", which has length 11 and so gives "010",
            ' "1234" and "5678". Any other length, including 14, fills nothing.
            Select Case inputCardNumTemp.Length
                Case 13 - 4
                    GetKcpPhonePart1TextBox().Text = Mid(inputCardNumTemp, 1, 2)
                    GetKcpPhonePart2TextBox().Text = Mid(inputCardNumTemp, 3, 3)
                    GetKcpPhonePart3TextBox().Text = Mid(inputCardNumTemp, 6, 4)
                Case 13 - 3
                    GetKcpPhonePart1TextBox().Text = Mid(inputCardNumTemp, 1, 3)
                    GetKcpPhonePart2TextBox().Text = Mid(inputCardNumTemp, 4, 3)
                    GetKcpPhonePart3TextBox().Text = Mid(inputCardNumTemp, 7, 4)
                Case 13 - 2
                    GetKcpPhonePart1TextBox().Text = Mid(inputCardNumTemp, 1, 3)
                    GetKcpPhonePart2TextBox().Text = Mid(inputCardNumTemp, 4, 4)
                    GetKcpPhonePart3TextBox().Text = Mid(inputCardNumTemp, 8, 4)
                Case 13 - 1
                    GetKcpPhonePart1TextBox().Text = Mid(inputCardNumTemp, 1, 4)
                    GetKcpPhonePart2TextBox().Text = Mid(inputCardNumTemp, 5, 4)
                    GetKcpPhonePart3TextBox().Text = Mid(inputCardNumTemp, 9, 4)
                Case 13 + 1
            End Select

        End If
        Dim inputAccountNumTemp As String = GlobalState.c_AccountNumber

        If inputAccountNumTemp = "" Then
        Else
            ' Uses the same length rules as above, but the account number is not stripped of
            ' hyphens, so any separators count toward its length.
            Select Case inputAccountNumTemp.Length
                Case 13 - 4
                    GetKcpMobilePart1TextBox().Text = Mid(inputAccountNumTemp, 1, 2)
                    GetKcpMobilePart2TextBox().Text = Mid(inputAccountNumTemp, 3, 3)
                    GetKcpMobilePart3TextBox().Text = Mid(inputAccountNumTemp, 6, 4)
                Case 13 - 3
                    GetKcpMobilePart1TextBox().Text = Mid(inputAccountNumTemp, 1, 3)
                    GetKcpMobilePart2TextBox().Text = Mid(inputAccountNumTemp, 4, 3)
                    GetKcpMobilePart3TextBox().Text = Mid(inputAccountNumTemp, 7, 4)
                Case 13 - 2
                    GetKcpMobilePart1TextBox().Text = Mid(inputAccountNumTemp, 1, 3)
                    GetKcpMobilePart2TextBox().Text = Mid(inputAccountNumTemp, 4, 4)
                    GetKcpMobilePart3TextBox().Text = Mid(inputAccountNumTemp, 8, 4)
                Case 13 - 1
                    GetKcpMobilePart1TextBox().Text = Mid(inputAccountNumTemp, 1, 4)
                    GetKcpMobilePart2TextBox().Text = Mid(inputAccountNumTemp, 5, 4)
                    GetKcpMobilePart3TextBox().Text = Mid(inputAccountNumTemp, 9, 4)
                Case 13 + 1
            End Select
        End If

        GetEntryTextBox1().Text = ""
        GetKeyPressBox1().Text = ""

        If GlobalState.c_ValidDateYYMM.Trim <> "" Then
            ' Rewrites the shared global itself, so later readers of c_ValidDateYYMM also see it
            ' without slashes.
            GlobalState.c_ValidDateYYMM = GlobalState.c_ValidDateYYMM.Replace("/", "").Trim
        End If
        ' A 10-character value splits 3-2-5: "123/45/67890" becomes "1234567890", which gives
        ' "123", "45" and "67890". Any other length clears all three boxes.
        If GlobalState.c_ValidDateYYMM.Length = 10 Then
            GetKcpBusinessNumberPart1TextBox().Text = Mid(GlobalState.c_ValidDateYYMM, 1, 3)
            GetKcpBusinessNumberPart2Input().Text = Mid(GlobalState.c_ValidDateYYMM, 4, 2)
            GetKcpBusinessNumberPart3Input().Text = Mid(GlobalState.c_ValidDateYYMM, 6, 5)
        Else
            GetKcpBusinessNumberPart1TextBox().Text = ""
            GetKcpBusinessNumberPart2Input().Text = ""
            GetKcpBusinessNumberPart3Input().Text = ""

        End If

        GetKeyInputBox1().Text = ""
        GetKeyInputBox2().Text = ""
        GetKeyInputBox6().Text = ""

        GetTextBox9().Text = GlobalState.c_Paid_Month
        GetTextBox5().Text = GlobalState.c_Scheduled_Date

        GetRemarkTextBox().Text = ""
        ' Exposes a ScriptInterface instance to script running in the browser page.
        GetBrowserView().ObjectForScripting = New ScriptInterface()
        GlobalState.사용가능_계좌번호기본_체크값_카운팅 = 1
        GetPlainLabel1().Text = GlobalState.c카드주소검색_전체주소
        GetPlainLabel5().Text = GlobalState.c카드주소검색_도로명주소
        GetLabel4().Text = GlobalState.c카드주소검색_도로명주소
        GetLabel8().Text = GlobalState.c카드주소검색_전체주소
        GetTextBox11().Text = GlobalState.c카드주소검색_도로명주소
        GetRemarkTextBox().Text = ""

        ReturnUrl = GlobalState.c_ReturnUrl
        ExtraParameter = GlobalState.c_ExtraParameter
        BusinessNumber = GlobalState.c_RegistrationNumber
        CardPassword = GlobalState.c_ReturnUrl
        ExtraParameter = GlobalState.c_ExtraParameter

        ' The four notice boxes take fixed text from the string table.
        GetNotesBox().Text = StringTable.StringTable.GetResourceString(1417306)
        GetRichTextBox3().Text = StringTable.StringTable.GetResourceString(1418106)
        GetRichTextBox2().Text = StringTable.StringTable.GetResourceString(1418284)
        GetRichTextBox1().Text = StringTable.StringTable.GetResourceString(1419084)

        If GlobalState.c_ReceiptMode = 2 Then
            GetMainTabs().SelectedIndex = 0
        Else
            GetMainTabs().SelectedIndex = 0
        End If

    End Sub


#Region "코나아이 연관"

    ''' <summary>
    ''' Copies GlobalState and form values into members, then validates them. Members are assigned
    ''' before the checks run, so they hold the new values even when validation stops early. Each
    ''' failure shows a critical-icon message box (style 16), usually focuses the offending field,
    ''' and exits without saving.
    ''' </summary>
    Public Sub 자료변수입력점검()
        CustomerName = GlobalState.c_BusinessNo

        ApprovalCode = GlobalState.DatabaseName

        CustomerAddress = GlobalState.c카드주소검색_전체주소

        PaymentAmount = GlobalState.공통_idx카드접수번호

        CardNumberPart1 = GlobalState.c카드주소검색_도로명주소

        ' The three boxes are joined with two hyphens, so only 10 characters of content pass the
        ' length-12 test (for example 3+2+5). Blank boxes still add their hyphens.
        CardNumberPart2 = Trim(GetKeyInputBox1().Text) & "-" & Trim(GetKeyInputBox2().Text) & "-" & Trim(GetKeyInputBox6().Text)

        If Len(CardNumberPart2) <> 12 Then
            MsgBox("사업자번호가 입력되지 않았습니다. 사업자번호를 입력해주십시오." & vbCrLf &
                 "그래야 시스템 이용이 제한되지 않고, 정상 이용하실 수 있습니다.", 16)
            Exit Sub
        End If

        ApprovalNumber = GetKeyPressBox1().Text
        CardNumberPart4 = GetEntryTextBox1().Text
        GetApprovalPasswordBox().Text = GetEntryTextBox1().Text
        ' The card number and installment text are joined with a separator from the string table,
        ' and the combined length must be exactly 14.
        ExpiryDate = Trim(GetCardNumberInput().Text) & StringTable.StringTable.GetResourceString(1420064) & Trim(GetInstallmentInput().Text)

        If Len(ExpiryDate) <> 14 Then
            MsgBox(StringTable.StringTable.GetResourceString(1420070), 16)
            Exit Sub
        End If

        CardCompany = GetKeyInputBox3().Text & StringTable.StringTable.GetResourceString(1420122) & GetKeyInputBox4().Text & StringTable.StringTable.GetResourceString(1420128) & GetKeyInputBox7().Text
        Amount = GetKeyInputBox5().Text & StringTable.StringTable.GetResourceString(1420134) & GetPlainTextBox2().Text & StringTable.StringTable.GetResourceString(1420140) & GetAmountInput().Text

        InstallmentMonths = GetZipCodeTextBox().Text
        AddressLine = GetSearchedAddressTextBox().Text
        CardNumberMasked = GetInputTextBox().Text
        BuyerName = GetCustomerNameCombo().Text
        BirthDate = GetBirthDateBox().Text
        AccountNumber = GetMerchantInput().Text
        ApprovalPassword = GetApprovalPasswordBox().Text
        Memo = GetMemoBox().Text

        If GetZipCodeTextBox().Text = "" Then
            MsgBox("우편번호가 입력되지 않았습니다." & vbCrLf &
               "우편번호는 직접타이핑을 하면 안되고, 우편번호조회 버튼을 클릭해서 선택해야 합니다.", 16)
            GetZipCodeTextBox().Focus()
            Exit Sub
        End If

        If GetSearchedAddressTextBox().Text = "" Then
            MsgBox("우편번호가 입력되지 않았습니다." & vbCrLf &
               "주소를 입력해주십시오. 우편번호조회 버튼을 클릭해서 주소를 입력해야 합니다.", 16)
            GetSearchedAddressTextBox().Focus()
            Exit Sub
        End If

        ' The three trimmed boxes are concatenated, so this fails only when all of them are blank;
        ' filling any one of them is enough.
        If (Trim(GetKeyInputBox3().Text) & Trim(GetKeyInputBox4().Text) & Trim(GetKeyInputBox7().Text)) = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1420234), 16)
            GetKeyInputBox3().Focus()
            Exit Sub
        End If

        If (Trim(GetKeyInputBox5().Text) & Trim(GetPlainTextBox2().Text) & Trim(GetAmountInput().Text)) = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1420272), 16)
            GetKeyInputBox5().Focus()
            Exit Sub
        End If

        If GetEntryTextBox1().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1420312), 16)
            GetEntryTextBox1().Focus()
            Exit Sub
        End If

        If GetMerchantInput().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1420356), 16)
            GetMerchantInput().Focus()
            Exit Sub
        End If

        If GetApprovalPasswordBox().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1420396), 16)
            GetApprovalPasswordBox().Focus()
            Exit Sub
        End If

        If GetBirthDateBox().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1420434), 16)
            GetBirthDateBox().Focus()
            Exit Sub
        End If

        If GetMemoBox().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1420472), 16)
            GetMemoBox().Focus()
            Exit Sub
        End If

        If GetCustomerNameCombo().Text.Trim = "" Then
            MsgBox("입력하실 고객명이 없습니다.", 16)
            GetCustomerNameCombo().Focus()
            Exit Sub
        End If


        ' The option box must be checked; if it is unchecked, the method stops here.
        If GetOptionCheckBox().Checked Then

        Else
            MsgBox("비자 또는 마스터카드 중 하나를 선택해주십시오." & vbCrLf &
                   "그래야만 이후 작업 진행이 가능합니다.", 16)
            Exit Sub
        End If

        ' Any answer other than OK cancels before anything touches the database.
        If MsgBox("아래의 내용으로 접수처리 진행하시겠습니까?", vbOKCancel) = vbOK Then

        Else

            Exit Sub
        End If


        ' The connection is opened before the duplicate check and save that follow.
        DBconnection2()

        ' The counter is reset to zero each time, before the duplicate check runs.
        DuplicateCount = 0
        '계좌번호 중복여부 KSNET 등록과 상관없이 항상 체크해야 함
        계좌번호_중복여부_확인하기()
        저장하기_KSNET()

    End Sub
#End Region

End Class
End Namespace
