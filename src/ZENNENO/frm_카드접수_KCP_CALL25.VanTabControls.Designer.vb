Namespace ZENNENO
Partial Class frm_카드접수_KCP_CALL25
    Inherits System.Windows.Forms.Form

    Friend WithEvents MobilePart3VanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart3VanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart2VanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart2VanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResidentNumberPart1VanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart1VanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart1VanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNumberPart1VanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AgreeVanCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label1VanLabel As System.Windows.Forms.Label
    Friend WithEvents Panel1VanPanel As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label3VanLabel As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1VanRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents AgreementPart1VanRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents StoreNameVanLabel As System.Windows.Forms.Label
    Friend WithEvents ExitVanButton As System.Windows.Forms.Button
    Friend WithEvents ApplyVanButton As System.Windows.Forms.Button
    Friend WithEvents ResidentNumberRequiredLabel As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents RepresentativeNameVanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressVanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNameVanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StoreIdVanLabel As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label5VanLabel As System.Windows.Forms.Label
    Friend WithEvents RequiredDocumentsRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents RequiredDocumentsLabel As System.Windows.Forms.Label
End Class
End Namespace
