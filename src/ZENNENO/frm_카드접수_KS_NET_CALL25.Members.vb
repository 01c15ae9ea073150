Namespace ZENNENO
Partial Class frm_카드접수_KS_NET_CALL25

    ' The controls InitializeComponent creates through the Set accessors, and the accessors the code reads them by.
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents CardTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ConfirmCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AgreeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents CardNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CustomerNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MemoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReceiptTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ApprovalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InstallmentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PaymentAmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateTextBox As System.Windows.Forms.TextBox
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
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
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
    Friend WithEvents SubmitButton As System.Windows.Forms.Button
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
    Friend Function GetConfirmCheckBox() As System.Windows.Forms.CheckBox
        Return ConfirmCheckBox
    End Function
    Friend Sub SetConfirmCheckBox(ByVal value As System.Windows.Forms.CheckBox)
        ConfirmCheckBox = value
    End Sub
    Friend Function GetAgreeCheckBox() As System.Windows.Forms.CheckBox
        Return AgreeCheckBox
    End Function
    Friend Sub SetAgreeCheckBox(ByVal value As System.Windows.Forms.CheckBox)
        AgreeCheckBox = value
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
    Friend Function GetStatusLabel() As System.Windows.Forms.Label
        Return StatusLabel
    End Function
    Friend Sub SetStatusLabel(ByVal value As System.Windows.Forms.Label)
        StatusLabel = value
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
    Friend Function GetCardNumberTextBox() As System.Windows.Forms.TextBox
        Return CardNumberTextBox
    End Function
    Friend Sub SetCardNumberTextBox(ByVal value As System.Windows.Forms.TextBox)
        CardNumberTextBox = value
    End Sub
    Friend Function GetCustomerNameTextBox() As System.Windows.Forms.TextBox
        Return CustomerNameTextBox
    End Function
    Friend Sub SetCustomerNameTextBox(ByVal value As System.Windows.Forms.TextBox)
        CustomerNameTextBox = value
    End Sub
    Friend Function GetPhoneTextBox() As System.Windows.Forms.TextBox
        Return PhoneTextBox
    End Function
    Friend Sub SetPhoneTextBox(ByVal value As System.Windows.Forms.TextBox)
        PhoneTextBox = value
    End Sub
    Friend Function GetAddressTextBox() As System.Windows.Forms.TextBox
        Return AddressTextBox
    End Function
    Friend Sub SetAddressTextBox(ByVal value As System.Windows.Forms.TextBox)
        AddressTextBox = value
    End Sub
    Friend Function GetMemoTextBox() As System.Windows.Forms.TextBox
        Return MemoTextBox
    End Function
    Friend Sub SetMemoTextBox(ByVal value As System.Windows.Forms.TextBox)
        MemoTextBox = value
    End Sub
    Friend Function GetReceiptTextBox() As System.Windows.Forms.TextBox
        Return ReceiptTextBox
    End Function
    Friend Sub SetReceiptTextBox(ByVal value As System.Windows.Forms.TextBox)
        ReceiptTextBox = value
    End Sub
    Friend Function GetNameTextBox() As System.Windows.Forms.TextBox
        Return NameTextBox
    End Function
    Friend Sub SetNameTextBox(ByVal value As System.Windows.Forms.TextBox)
        NameTextBox = value
    End Sub
    Friend Function GetApprovalTextBox() As System.Windows.Forms.TextBox
        Return ApprovalTextBox
    End Function
    Friend Sub SetApprovalTextBox(ByVal value As System.Windows.Forms.TextBox)
        ApprovalTextBox = value
    End Sub
    Friend Function GetInstallmentTextBox() As System.Windows.Forms.TextBox
        Return InstallmentTextBox
    End Function
    Friend Sub SetInstallmentTextBox(ByVal value As System.Windows.Forms.TextBox)
        InstallmentTextBox = value
    End Sub
    Friend Function GetPaymentAmountTextBox() As System.Windows.Forms.TextBox
        Return PaymentAmountTextBox
    End Function
    Friend Sub SetPaymentAmountTextBox(ByVal value As System.Windows.Forms.TextBox)
        PaymentAmountTextBox = value
    End Sub
    Friend Function GetDateTextBox() As System.Windows.Forms.TextBox
        Return DateTextBox
    End Function
    Friend Sub SetDateTextBox(ByVal value As System.Windows.Forms.TextBox)
        DateTextBox = value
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
    Friend Function GetSearchTextBox() As System.Windows.Forms.TextBox
        Return SearchTextBox
    End Function
    Friend Sub SetSearchTextBox(ByVal value As System.Windows.Forms.TextBox)
        SearchTextBox = value
    End Sub
    Friend Function GetCardField3() As System.Windows.Forms.TextBox
        Return _businessAddressBox
    End Function
    Friend Sub SetCardField3(ByVal value As System.Windows.Forms.TextBox)
        _businessAddressBox = value
    End Sub
    Friend Function GetCardField2() As System.Windows.Forms.TextBox
        Return _businessNameBox
    End Function
    Friend Sub SetCardField2(ByVal value As System.Windows.Forms.TextBox)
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
    Friend Function GetInputPanel() As System.Windows.Forms.Panel
        Return _cardRegistrationPanel
    End Function
    Friend Sub SetInputPanel(ByVal value As System.Windows.Forms.Panel)
        _cardRegistrationPanel = value
    End Sub
    Friend Function GetFieldLabel10() As System.Windows.Forms.Label
        Return _cardRegistrationCountLabel
    End Function
    Friend Sub SetFieldLabel10(ByVal value As System.Windows.Forms.Label)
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
    Friend Function GetSubmitButton() As System.Windows.Forms.Button
        Return SubmitButton
    End Function
    Friend Sub SetSubmitButton(ByVal value As System.Windows.Forms.Button)
        SubmitButton = value
    End Sub
    Friend Function GetKeyInputBox() As System.Windows.Forms.TextBox
        Return KeyInputBox
    End Function
    Friend Sub SetKeyInputBox(ByVal value As System.Windows.Forms.TextBox)
        KeyInputBox = value
    End Sub
    Friend Function GetPreviewBrowser() As System.Windows.Forms.WebBrowser
        Return _customerMapBrowser
    End Function
    Friend Sub SetPreviewBrowser(ByVal value As System.Windows.Forms.WebBrowser)
        _customerMapBrowser = value
    End Sub
    ' The box the second option shows in place of the resident number's back part.
    Friend Function GetSecondTerminalTextBox() As System.Windows.Forms.TextBox
        Return KeyInputBox
    End Function
End Class
End Namespace
