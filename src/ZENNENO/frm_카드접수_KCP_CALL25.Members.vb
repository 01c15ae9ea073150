Namespace ZENNENO
Partial Class frm_카드접수_KCP_CALL25

    ' Controls that InitializeComponent creates and the code uses under these names.
    Friend WithEvents ClickableLabel1 As System.Windows.Forms.Label
    Friend WithEvents PlainLabel1 As System.Windows.Forms.Label
    Friend WithEvents ClickableLabel2 As System.Windows.Forms.Label
    Friend WithEvents KeyPressBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PlainLabel2 As System.Windows.Forms.Label
    Friend WithEvents ClickableLabel3 As System.Windows.Forms.Label
    Friend WithEvents ClickableLabel4 As System.Windows.Forms.Label
    Friend WithEvents SearchedAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClickableLabel5 As System.Windows.Forms.Label
    Friend WithEvents ClickableLabel6 As System.Windows.Forms.Label
    Friend WithEvents ClickableLabel7 As System.Windows.Forms.Label
    Friend WithEvents EntryTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ClickableLabel8 As System.Windows.Forms.Label
    Friend WithEvents PlainLabel3 As System.Windows.Forms.Label
    Friend WithEvents PlainLabel4 As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ValidateInputButton As System.Windows.Forms.Button
    Friend WithEvents PlainLabel5 As System.Windows.Forms.Label
    Friend WithEvents PaintPanel As System.Windows.Forms.Panel
    Friend WithEvents ZipCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SubmitButton As System.Windows.Forms.Button
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel2 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents ClickableLabel9 As System.Windows.Forms.Label
    Friend WithEvents NotesBox As System.Windows.Forms.RichTextBox
    Friend WithEvents OptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents KeyInputBox1 As System.Windows.Forms.TextBox
    Friend WithEvents KeyInputBox2 As System.Windows.Forms.TextBox
    Friend WithEvents EntryTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents KeyInputBox3 As System.Windows.Forms.TextBox
    Friend WithEvents KeyInputBox4 As System.Windows.Forms.TextBox
    Friend WithEvents EntryTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents KeyInputBox5 As System.Windows.Forms.TextBox
    Friend WithEvents PlainTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents AmountInput As System.Windows.Forms.TextBox
    Friend WithEvents CardNumberInput As System.Windows.Forms.TextBox
    Friend WithEvents InstallmentInput As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents ApprovalLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents ResultLabel2 As System.Windows.Forms.Label
    Friend WithEvents CardTypeLabel As System.Windows.Forms.Label
    Friend WithEvents CustomerNameCombo As System.Windows.Forms.ComboBox
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ApprovalNumberInput As System.Windows.Forms.TextBox
    Friend WithEvents ConfirmLabel As System.Windows.Forms.Label
    Friend WithEvents DateInput As System.Windows.Forms.TextBox
    Friend WithEvents ServiceLabel As System.Windows.Forms.Label
    Friend WithEvents MerchantInput As System.Windows.Forms.TextBox
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents SlipInput As System.Windows.Forms.TextBox
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents ResultTab As System.Windows.Forms.TabPage
    Friend WithEvents CorporateTypeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents PrintLabel As System.Windows.Forms.Label
    Friend WithEvents StampLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents KcpBusinessNumberPart3Input As System.Windows.Forms.TextBox
    Friend WithEvents KcpBusinessNumberPart2Input As System.Windows.Forms.TextBox
    Friend WithEvents KcpMobilePart3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents KcpPhonePart3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents KcpMobilePart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents KcpPhonePart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RemarkTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents KcpMobilePart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents KcpPhonePart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents KcpBusinessNumberPart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents KcpCloseButton As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents InputTab As System.Windows.Forms.TabPage
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents BrowserView As System.Windows.Forms.WebBrowser
    Friend WithEvents AddressSearchButton As System.Windows.Forms.Button
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabIcons As System.Windows.Forms.ImageList
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label

    ' Accessors under which the code reads the controls.
    Friend Function GetPersonalTypeCheckBox() As System.Windows.Forms.CheckBox
        Return PersonalTypeCheckBox
    End Function
    Friend Function GetAmountInput() As System.Windows.Forms.TextBox
        Return AmountInput
    End Function
    Friend Function GetZipCodeTextBox() As System.Windows.Forms.TextBox
        Return ZipCodeTextBox
    End Function
    Friend Function GetBrowserView() As System.Windows.Forms.WebBrowser
        Return BrowserView
    End Function
    Friend Function GetCardNumberInput() As System.Windows.Forms.TextBox
        Return CardNumberInput
    End Function
    Friend Function GetCheckBox1() As System.Windows.Forms.CheckBox
        Return CheckBox1
    End Function
    Friend Function GetEntryTextBox1() As System.Windows.Forms.TextBox
        Return EntryTextBox1
    End Function
    Friend Function GetFooterPanel() As System.Windows.Forms.Panel
        Return FooterPanel
    End Function
    Friend Function GetInputTextBox() As System.Windows.Forms.TextBox
        Return InputTextBox
    End Function
    Friend Function GetCustomerNameCombo() As System.Windows.Forms.ComboBox
        Return CustomerNameCombo
    End Function
    Friend Function GetInstallmentInput() As System.Windows.Forms.TextBox
        Return InstallmentInput
    End Function
    Friend Function GetKeyInputBox1() As System.Windows.Forms.TextBox
        Return KeyInputBox1
    End Function
    Friend Function GetKeyInputBox2() As System.Windows.Forms.TextBox
        Return KeyInputBox2
    End Function
    Friend Function GetKeyInputBox3() As System.Windows.Forms.TextBox
        Return KeyInputBox3
    End Function
    Friend Function GetKeyInputBox4() As System.Windows.Forms.TextBox
        Return KeyInputBox4
    End Function
    Friend Function GetKeyInputBox5() As System.Windows.Forms.TextBox
        Return KeyInputBox5
    End Function
    Friend Function GetKeyPressBox1() As System.Windows.Forms.TextBox
        Return KeyPressBox1
    End Function
    Friend Function GetLabel4() As System.Windows.Forms.Label
        Return Label4
    End Function
    Friend Function GetLabel8() As System.Windows.Forms.Label
        Return Label8
    End Function
    Friend Function GetMainTabs() As System.Windows.Forms.TabControl
        Return MainTabs
    End Function
    Friend Function GetMerchantInput() As System.Windows.Forms.TextBox
        Return MerchantInput
    End Function
    Friend Function GetNotesBox() As System.Windows.Forms.RichTextBox
        Return NotesBox
    End Function
    Friend Function GetOptionCheckBox() As System.Windows.Forms.CheckBox
        Return OptionCheckBox
    End Function
    Friend Function GetPlainLabel1() As System.Windows.Forms.Label
        Return PlainLabel1
    End Function
    Friend Function GetPlainLabel5() As System.Windows.Forms.Label
        Return PlainLabel5
    End Function
    Friend Function GetSearchedAddressTextBox() As System.Windows.Forms.TextBox
        Return SearchedAddressTextBox
    End Function
    Friend Function GetPlainTextBox2() As System.Windows.Forms.TextBox
        Return PlainTextBox2
    End Function
    Friend Function GetCorporateTypeCheckBox() As System.Windows.Forms.CheckBox
        Return CorporateTypeCheckBox
    End Function
    Friend Function GetKcpBusinessNumberPart2Input() As System.Windows.Forms.TextBox
        Return KcpBusinessNumberPart2Input
    End Function
    Friend Function GetRemarkTextBox() As System.Windows.Forms.TextBox
        Return RemarkTextBox
    End Function
    Friend Function GetRichTextBox1() As System.Windows.Forms.RichTextBox
        Return RichTextBox1
    End Function
    Friend Function GetRichTextBox2() As System.Windows.Forms.RichTextBox
        Return RichTextBox2
    End Function
    Friend Function GetRichTextBox3() As System.Windows.Forms.RichTextBox
        Return RichTextBox3
    End Function
    Friend Function GetKcpBusinessNumberPart3Input() As System.Windows.Forms.TextBox
        Return KcpBusinessNumberPart3Input
    End Function
    Friend Function GetKcpMobilePart3TextBox() As System.Windows.Forms.TextBox
        Return KcpMobilePart3TextBox
    End Function
    Friend Function GetTextBox10() As System.Windows.Forms.TextBox
        Return TextBox10
    End Function
    Friend Function GetTextBox11() As System.Windows.Forms.TextBox
        Return TextBox11
    End Function
    Friend Function GetKcpPhonePart3TextBox() As System.Windows.Forms.TextBox
        Return KcpPhonePart3TextBox
    End Function
    Friend Function GetKcpMobilePart2TextBox() As System.Windows.Forms.TextBox
        Return KcpMobilePart2TextBox
    End Function
    Friend Function GetKcpPhonePart2TextBox() As System.Windows.Forms.TextBox
        Return KcpPhonePart2TextBox
    End Function
    Friend Function GetTextBox5() As System.Windows.Forms.TextBox
        Return TextBox5
    End Function
    Friend Function GetKcpMobilePart1TextBox() As System.Windows.Forms.TextBox
        Return KcpMobilePart1TextBox
    End Function
    Friend Function GetKcpPhonePart1TextBox() As System.Windows.Forms.TextBox
        Return KcpPhonePart1TextBox
    End Function
    Friend Function GetKcpBusinessNumberPart1TextBox() As System.Windows.Forms.TextBox
        Return KcpBusinessNumberPart1TextBox
    End Function
    Friend Function GetTextBox9() As System.Windows.Forms.TextBox
        Return TextBox9
    End Function
    ' The third box of the business number row and of the phone row, the box beside the e-mail
    ' that takes its copy, and the birth date and memo boxes of the rows below.
    Friend Function GetSecondPartInput() As System.Windows.Forms.TextBox
        Return EntryTextBox2
    End Function
    Friend Function GetKeyInputBox6() As System.Windows.Forms.TextBox
        Return EntryTextBox2
    End Function
    Friend Function GetFifthPartInput() As System.Windows.Forms.TextBox
        Return EntryTextBox3
    End Function
    Friend Function GetKeyInputBox7() As System.Windows.Forms.TextBox
        Return EntryTextBox3
    End Function
    Friend Function GetApprovalPasswordBox() As System.Windows.Forms.TextBox
        Return ApprovalNumberInput
    End Function
    Friend Function GetCopyTargetTextBox() As System.Windows.Forms.TextBox
        Return ApprovalNumberInput
    End Function
    Friend Function GetBirthDateBox() As System.Windows.Forms.TextBox
        Return SlipInput
    End Function
    Friend Function GetMemoBox() As System.Windows.Forms.TextBox
        Return DateInput
    End Function
    Friend Function GetMainPanel() As System.Windows.Forms.Panel
        Return MainPanel
    End Function
    Friend Function GetStatusLabel2() As System.Windows.Forms.Label
        Return StatusLabel2
    End Function
    ' The agreement panel that the corporate option shows and the personal option hides.
    Friend Function GetDisagreePanel() As System.Windows.Forms.Panel
        Return Panel1
    End Function

    ' The KCP and KS-NET registration servers are the gateways' own (billing services); these calls
    ' go to the gateway stand-in, which registers nothing and answers unpaid.
    Public Sub DBconnection3_KCP서버()
    End Sub

    Public Sub 계좌번호_중복여부_확인하기()
        DuplicateCount = Payment.CardGateway.CountRegistrations("KCP", CardNumberPart2)
    End Sub

    Public Sub 저장하기_KCP()
        If Payment.CardGateway.Register("KCP", CardNumberPart2) Then
            AppGlobals.GlobalState.InfoReg = 1
        Else
            AppGlobals.GlobalState.InfoReg = 0
        End If
    End Sub

    Public Sub 저장하기_KSNET()
        If Payment.CardGateway.Register("KSNET", CardNumberPart2) Then
            AppGlobals.GlobalState.InfoReg = 1
        Else
            AppGlobals.GlobalState.InfoReg = 0
        End If
    End Sub
End Class
End Namespace
