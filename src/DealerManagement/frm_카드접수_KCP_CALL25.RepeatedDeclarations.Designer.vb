Namespace DealerManagement
Partial Class frm_카드접수_KCP_CALL25
    Inherits System.Windows.Forms.Form

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents StoreIdLabel As System.Windows.Forms.Label
    Friend WithEvents BusinessNumberLabel As System.Windows.Forms.Label
    Friend WithEvents BusinessNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OwnerNameLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents RepresentativeLabel As System.Windows.Forms.Label
    Friend WithEvents AddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents MobileLabel As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents RepresentativeNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BankLabel As System.Windows.Forms.Label
    Friend WithEvents AccountNumberLabel As System.Windows.Forms.Label
    Friend WithEvents DepositorLabel As System.Windows.Forms.Label
    Friend WithEvents ValidateButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents StoreNameLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents NotesBox As System.Windows.Forms.RichTextBox
    Friend WithEvents AgreeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BusinessNumberPart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNumberPart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNumberPart3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart2TextBox As System.Windows.Forms.TextBox
End Class
End Namespace
