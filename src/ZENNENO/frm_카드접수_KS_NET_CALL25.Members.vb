Namespace ZENNENO
Partial Class frm_카드접수_KS_NET_CALL25

    ' The controls InitializeComponent creates through the Set accessors, and the accessors the code reads them by.
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents CardTabPage As System.Windows.Forms.TabPage
    Friend WithEvents FullResidentNumberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BirthDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents ResidentNumberSeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents BusinessNumberPart3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNumberPart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResidentNumberPart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResidentNumberPart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNumberPart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AgreeCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents LogRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents NoteRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents BalanceLabel As System.Windows.Forms.Label
    Friend WithEvents FeeLabel As System.Windows.Forms.Label
    Friend WithEvents ReceiptDateLabel As System.Windows.Forms.Label
    Friend WithEvents BankTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FieldLabel3 As System.Windows.Forms.Label
    Friend WithEvents FieldLabel4 As System.Windows.Forms.Label
    Friend WithEvents FieldLabel5 As System.Windows.Forms.Label
    Friend WithEvents FieldLabel6 As System.Windows.Forms.Label
    Friend WithEvents FieldLabel7 As System.Windows.Forms.Label
    Friend WithEvents FieldLabel8 As System.Windows.Forms.Label
    Friend WithEvents FieldLabel9 As System.Windows.Forms.Label
    Friend WithEvents TabImageList As System.Windows.Forms.ImageList
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents SummaryBox As System.Windows.Forms.RichTextBox
    Friend WithEvents SummaryLabel As System.Windows.Forms.Label
    Friend WithEvents ClickLabel As System.Windows.Forms.Label
    Friend WithEvents ClickLabel2 As System.Windows.Forms.Label
    Friend WithEvents ClickLabel3 As System.Windows.Forms.Label
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents KeyInputBox As System.Windows.Forms.TextBox
    Friend Function GetMainTabControl() As System.Windows.Forms.TabControl
        Return MainTabControl
    End Function
    Friend Sub SetMainTabControl(ByVal value As System.Windows.Forms.TabControl)
        MainTabControl = value
    End Sub
    Friend Function GetCardTabPage() As System.Windows.Forms.TabPage
        Return CardTabPage
    End Function
    Friend Sub SetCardTabPage(ByVal value As System.Windows.Forms.TabPage)
        CardTabPage = value
    End Sub
    Friend Function GetFullResidentNumberCheckBox() As System.Windows.Forms.CheckBox
        Return FullResidentNumberCheckBox
    End Function
    Friend Sub SetFullResidentNumberCheckBox(ByVal value As System.Windows.Forms.CheckBox)
        FullResidentNumberCheckBox = value
    End Sub
    Friend Function GetBirthDateCheckBox() As System.Windows.Forms.CheckBox
        Return BirthDateCheckBox
    End Function
    Friend Sub SetBirthDateCheckBox(ByVal value As System.Windows.Forms.CheckBox)
        BirthDateCheckBox = value
    End Sub
    Friend Function GetTitleLabel() As System.Windows.Forms.Label
        Return TitleLabel
    End Function
    Friend Sub SetTitleLabel(ByVal value As System.Windows.Forms.Label)
        TitleLabel = value
    End Sub
    Friend Function GetHeaderLabel() As System.Windows.Forms.Label
        Return HeaderLabel
    End Function
    Friend Sub SetHeaderLabel(ByVal value As System.Windows.Forms.Label)
        HeaderLabel = value
    End Sub
    Friend Function GetFooterLabel() As System.Windows.Forms.Label
        Return FooterLabel
    End Function
    Friend Sub SetFooterLabel(ByVal value As System.Windows.Forms.Label)
        FooterLabel = value
    End Sub
    Friend Function GetNoticeLabel() As System.Windows.Forms.Label
        Return NoticeLabel
    End Function
    Friend Sub SetNoticeLabel(ByVal value As System.Windows.Forms.Label)
        NoticeLabel = value
    End Sub
    Friend Function GetResidentNumberSeparatorLabel() As System.Windows.Forms.Label
        Return ResidentNumberSeparatorLabel
    End Function
    Friend Sub SetResidentNumberSeparatorLabel(ByVal value As System.Windows.Forms.Label)
        ResidentNumberSeparatorLabel = value
    End Sub
    Friend Function GetStatusLabel2() As System.Windows.Forms.Label
        Return StatusLabel2
    End Function
    Friend Sub SetStatusLabel2(ByVal value As System.Windows.Forms.Label)
        StatusLabel2 = value
    End Sub
    Friend Function GetAmountLabel() As System.Windows.Forms.Label
        Return AmountLabel
    End Function
    Friend Sub SetAmountLabel(ByVal value As System.Windows.Forms.Label)
        AmountLabel = value
    End Sub
    Friend Function GetBusinessNumberPart3TextBox() As System.Windows.Forms.TextBox
        Return BusinessNumberPart3TextBox
    End Function
    Friend Sub SetBusinessNumberPart3TextBox(ByVal value As System.Windows.Forms.TextBox)
        BusinessNumberPart3TextBox = value
    End Sub
    Friend Function GetBusinessNumberPart2TextBox() As System.Windows.Forms.TextBox
        Return BusinessNumberPart2TextBox
    End Function
    Friend Sub SetBusinessNumberPart2TextBox(ByVal value As System.Windows.Forms.TextBox)
        BusinessNumberPart2TextBox = value
    End Sub
    Friend Function GetMobilePart3TextBox() As System.Windows.Forms.TextBox
        Return MobilePart3TextBox
    End Function
    Friend Sub SetMobilePart3TextBox(ByVal value As System.Windows.Forms.TextBox)
        MobilePart3TextBox = value
    End Sub
    Friend Function GetPhonePart3TextBox() As System.Windows.Forms.TextBox
        Return PhonePart3TextBox
    End Function
    Friend Sub SetPhonePart3TextBox(ByVal value As System.Windows.Forms.TextBox)
        PhonePart3TextBox = value
    End Sub
    Friend Function GetMobilePart2TextBox() As System.Windows.Forms.TextBox
        Return MobilePart2TextBox
    End Function
    Friend Sub SetMobilePart2TextBox(ByVal value As System.Windows.Forms.TextBox)
        MobilePart2TextBox = value
    End Sub
    Friend Function GetPhonePart2TextBox() As System.Windows.Forms.TextBox
        Return PhonePart2TextBox
    End Function
    Friend Sub SetPhonePart2TextBox(ByVal value As System.Windows.Forms.TextBox)
        PhonePart2TextBox = value
    End Sub
    Friend Function GetResidentNumberPart2TextBox() As System.Windows.Forms.TextBox
        Return ResidentNumberPart2TextBox
    End Function
    Friend Sub SetResidentNumberPart2TextBox(ByVal value As System.Windows.Forms.TextBox)
        ResidentNumberPart2TextBox = value
    End Sub
    Friend Function GetResidentNumberPart1TextBox() As System.Windows.Forms.TextBox
        Return ResidentNumberPart1TextBox
    End Function
    Friend Sub SetResidentNumberPart1TextBox(ByVal value As System.Windows.Forms.TextBox)
        ResidentNumberPart1TextBox = value
    End Sub
    Friend Function GetMobilePart1TextBox() As System.Windows.Forms.TextBox
        Return MobilePart1TextBox
    End Function
    Friend Sub SetMobilePart1TextBox(ByVal value As System.Windows.Forms.TextBox)
        MobilePart1TextBox = value
    End Sub
    Friend Function GetPhonePart1TextBox() As System.Windows.Forms.TextBox
        Return PhonePart1TextBox
    End Function
    Friend Sub SetPhonePart1TextBox(ByVal value As System.Windows.Forms.TextBox)
        PhonePart1TextBox = value
    End Sub
    Friend Function GetBusinessNumberPart1TextBox() As System.Windows.Forms.TextBox
        Return BusinessNumberPart1TextBox
    End Function
    Friend Sub SetBusinessNumberPart1TextBox(ByVal value As System.Windows.Forms.TextBox)
        BusinessNumberPart1TextBox = value
    End Sub
    Friend Function GetAgreeCheckBox2() As System.Windows.Forms.CheckBox
        Return AgreeCheckBox2
    End Function
    Friend Sub SetAgreeCheckBox2(ByVal value As System.Windows.Forms.CheckBox)
        AgreeCheckBox2 = value
    End Sub
    Friend Function GetMessageLabel() As System.Windows.Forms.Label
        Return MessageLabel
    End Function
    Friend Sub SetMessageLabel(ByVal value As System.Windows.Forms.Label)
        MessageLabel = value
    End Sub
    Friend Function GetDetailPanel() As System.Windows.Forms.Panel
        Return DetailPanel
    End Function
    Friend Sub SetDetailPanel(ByVal value As System.Windows.Forms.Panel)
        DetailPanel = value
    End Sub
    Friend Function GetHintLabel() As System.Windows.Forms.Label
        Return HintLabel
    End Function
    Friend Sub SetHintLabel(ByVal value As System.Windows.Forms.Label)
        HintLabel = value
    End Sub
    Friend Function GetResultLabel() As System.Windows.Forms.Label
        Return ResultLabel
    End Function
    Friend Sub SetResultLabel(ByVal value As System.Windows.Forms.Label)
        ResultLabel = value
    End Sub
    Friend Function GetLogRichTextBox() As System.Windows.Forms.RichTextBox
        Return LogRichTextBox
    End Function
    Friend Sub SetLogRichTextBox(ByVal value As System.Windows.Forms.RichTextBox)
        LogRichTextBox = value
    End Sub
    Friend Function GetNoteRichTextBox() As System.Windows.Forms.RichTextBox
        Return NoteRichTextBox
    End Function
    Friend Sub SetNoteRichTextBox(ByVal value As System.Windows.Forms.RichTextBox)
        NoteRichTextBox = value
    End Sub
    Friend Function GetTotalLabel() As System.Windows.Forms.Label
        Return TotalLabel
    End Function
    Friend Sub SetTotalLabel(ByVal value As System.Windows.Forms.Label)
        TotalLabel = value
    End Sub
    Friend Function GetSaveButton() As System.Windows.Forms.Button
        Return SaveButton
    End Function
    Friend Sub SetSaveButton(ByVal value As System.Windows.Forms.Button)
        SaveButton = value
    End Sub
    Friend Function GetCancelButton() As System.Windows.Forms.Button
        Return CancelButton
    End Function
    Friend Sub SetCancelButton(ByVal value As System.Windows.Forms.Button)
        CancelButton = value
    End Sub
    Friend Function GetBalanceLabel() As System.Windows.Forms.Label
        Return BalanceLabel
    End Function
    Friend Sub SetBalanceLabel(ByVal value As System.Windows.Forms.Label)
        BalanceLabel = value
    End Sub
    Friend Function GetFeeLabel() As System.Windows.Forms.Label
        Return FeeLabel
    End Function
    Friend Sub SetFeeLabel(ByVal value As System.Windows.Forms.Label)
        FeeLabel = value
    End Sub
    Friend Function GetReceiptDateLabel() As System.Windows.Forms.Label
        Return ReceiptDateLabel
    End Function
    Friend Sub SetReceiptDateLabel(ByVal value As System.Windows.Forms.Label)
        ReceiptDateLabel = value
    End Sub
    Friend Function GetBankTextBox() As System.Windows.Forms.TextBox
        Return BankTextBox
    End Function
    Friend Sub SetBankTextBox(ByVal value As System.Windows.Forms.TextBox)
        BankTextBox = value
    End Sub
    Friend Function GetBusinessAddressBox() As System.Windows.Forms.TextBox
        Return _businessAddressBox
    End Function
    Friend Sub SetBusinessAddressBox(ByVal value As System.Windows.Forms.TextBox)
        _businessAddressBox = value
    End Sub
    Friend Function GetBusinessNameBox() As System.Windows.Forms.TextBox
        Return _businessNameBox
    End Function
    Friend Sub SetBusinessNameBox(ByVal value As System.Windows.Forms.TextBox)
        _businessNameBox = value
    End Sub
    Friend Function GetCardFieldLabel2() As System.Windows.Forms.Label
        Return _cardFieldLabel2
    End Function
    Friend Sub SetCardFieldLabel2(ByVal value As System.Windows.Forms.Label)
        _cardFieldLabel2 = value
    End Sub
    Friend Function GetFieldLabel3() As System.Windows.Forms.Label
        Return FieldLabel3
    End Function
    Friend Sub SetFieldLabel3(ByVal value As System.Windows.Forms.Label)
        FieldLabel3 = value
    End Sub
    Friend Function GetFieldLabel4() As System.Windows.Forms.Label
        Return FieldLabel4
    End Function
    Friend Sub SetFieldLabel4(ByVal value As System.Windows.Forms.Label)
        FieldLabel4 = value
    End Sub
    Friend Function GetFieldLabel5() As System.Windows.Forms.Label
        Return FieldLabel5
    End Function
    Friend Sub SetFieldLabel5(ByVal value As System.Windows.Forms.Label)
        FieldLabel5 = value
    End Sub
    Friend Function GetFieldLabel6() As System.Windows.Forms.Label
        Return FieldLabel6
    End Function
    Friend Sub SetFieldLabel6(ByVal value As System.Windows.Forms.Label)
        FieldLabel6 = value
    End Sub
    Friend Function GetFieldLabel7() As System.Windows.Forms.Label
        Return FieldLabel7
    End Function
    Friend Sub SetFieldLabel7(ByVal value As System.Windows.Forms.Label)
        FieldLabel7 = value
    End Sub
    Friend Function GetFieldLabel8() As System.Windows.Forms.Label
        Return FieldLabel8
    End Function
    Friend Sub SetFieldLabel8(ByVal value As System.Windows.Forms.Label)
        FieldLabel8 = value
    End Sub
    Friend Function GetFieldLabel9() As System.Windows.Forms.Label
        Return FieldLabel9
    End Function
    Friend Sub SetFieldLabel9(ByVal value As System.Windows.Forms.Label)
        FieldLabel9 = value
    End Sub
    Friend Function GetTabImageList() As System.Windows.Forms.ImageList
        Return TabImageList
    End Function
    Friend Sub SetTabImageList(ByVal value As System.Windows.Forms.ImageList)
        TabImageList = value
    End Sub
    Friend Function GetCardRegistrationPanel() As System.Windows.Forms.Panel
        Return _cardRegistrationPanel
    End Function
    Friend Sub SetCardRegistrationPanel(ByVal value As System.Windows.Forms.Panel)
        _cardRegistrationPanel = value
    End Sub
    Friend Function GetCardRegistrationCountLabel() As System.Windows.Forms.Label
        Return _cardRegistrationCountLabel
    End Function
    Friend Sub SetCardRegistrationCountLabel(ByVal value As System.Windows.Forms.Label)
        _cardRegistrationCountLabel = value
    End Sub
    Friend Function GetNotesBox() As System.Windows.Forms.RichTextBox
        Return _notesBox
    End Function
    Friend Sub SetNotesBox(ByVal value As System.Windows.Forms.RichTextBox)
        _notesBox = value
    End Sub
    Friend Function GetNotesLabel() As System.Windows.Forms.Label
        Return NotesLabel
    End Function
    Friend Sub SetNotesLabel(ByVal value As System.Windows.Forms.Label)
        NotesLabel = value
    End Sub
    Friend Function GetSummaryBox() As System.Windows.Forms.RichTextBox
        Return SummaryBox
    End Function
    Friend Sub SetSummaryBox(ByVal value As System.Windows.Forms.RichTextBox)
        SummaryBox = value
    End Sub
    Friend Function GetSummaryLabel() As System.Windows.Forms.Label
        Return SummaryLabel
    End Function
    Friend Sub SetSummaryLabel(ByVal value As System.Windows.Forms.Label)
        SummaryLabel = value
    End Sub
    Friend Function GetClickLabel() As System.Windows.Forms.Label
        Return ClickLabel
    End Function
    Friend Sub SetClickLabel(ByVal value As System.Windows.Forms.Label)
        ClickLabel = value
    End Sub
    Friend Function GetClickLabel2() As System.Windows.Forms.Label
        Return ClickLabel2
    End Function
    Friend Sub SetClickLabel2(ByVal value As System.Windows.Forms.Label)
        ClickLabel2 = value
    End Sub
    Friend Function GetClickLabel3() As System.Windows.Forms.Label
        Return ClickLabel3
    End Function
    Friend Sub SetClickLabel3(ByVal value As System.Windows.Forms.Label)
        ClickLabel3 = value
    End Sub
    Friend Function GetRefreshButton() As System.Windows.Forms.Button
        Return RefreshButton
    End Function
    Friend Sub SetRefreshButton(ByVal value As System.Windows.Forms.Button)
        RefreshButton = value
    End Sub
    Friend Function GetKeyInputBox() As System.Windows.Forms.TextBox
        Return KeyInputBox
    End Function
    Friend Sub SetKeyInputBox(ByVal value As System.Windows.Forms.TextBox)
        KeyInputBox = value
    End Sub
    Friend Function GetCustomerMapBrowser() As System.Windows.Forms.WebBrowser
        Return _customerMapBrowser
    End Function
    Friend Sub SetCustomerMapBrowser(ByVal value As System.Windows.Forms.WebBrowser)
        _customerMapBrowser = value
    End Sub
    ' The box the second option shows in place of the resident number's back part.
    Friend Function GetSecondTerminalTextBox() As System.Windows.Forms.TextBox
        Return KeyInputBox
    End Function
End Class
End Namespace
