Namespace DealerManagement
Partial Class frm_카드접수_KICC
    Inherits System.Windows.Forms.Form

    Friend WithEvents receiptMethodTabs As System.Windows.Forms.TabControl
    Friend WithEvents iconImageList As System.Windows.Forms.ImageList
    Friend WithEvents cardVanTab As System.Windows.Forms.TabPage
    Friend WithEvents label26 As System.Windows.Forms.Label
    Friend WithEvents label27 As System.Windows.Forms.Label
    Friend WithEvents label28 As System.Windows.Forms.Label
    Friend WithEvents label29 As System.Windows.Forms.Label
    Friend WithEvents label30 As System.Windows.Forms.Label
    Friend WithEvents label31 As System.Windows.Forms.Label
    Friend WithEvents businessNumberPart3Input As System.Windows.Forms.TextBox
    Friend WithEvents businessNumberPart2Input As System.Windows.Forms.TextBox
    Friend WithEvents mobileNumberPart3Input As System.Windows.Forms.TextBox
    Friend WithEvents phoneNumberPart3Input As System.Windows.Forms.TextBox
    Friend WithEvents mobileNumberPart2Input As System.Windows.Forms.TextBox
    Friend WithEvents phoneNumberPart2Input As System.Windows.Forms.TextBox
    Friend WithEvents residentNumberPart1Input As System.Windows.Forms.TextBox
    Friend WithEvents mobileNumberPart1Input As System.Windows.Forms.TextBox
    Friend WithEvents phoneNumberPart1Input As System.Windows.Forms.TextBox
    Friend WithEvents businessNumberPart1Input As System.Windows.Forms.TextBox
    Friend WithEvents agreeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents agreementLabel1 As System.Windows.Forms.Label
    Friend WithEvents agreementPanel As System.Windows.Forms.Panel
    Friend WithEvents label32 As System.Windows.Forms.Label
    Friend WithEvents label33 As System.Windows.Forms.Label
    Friend WithEvents agreementText2Box As System.Windows.Forms.RichTextBox
    Friend WithEvents agreementText1Box As System.Windows.Forms.RichTextBox
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents exitButton As System.Windows.Forms.Button
    Friend WithEvents applyButton As System.Windows.Forms.Button
    Friend WithEvents label36 As System.Windows.Forms.Label
    Friend WithEvents label37 As System.Windows.Forms.Label
    Friend WithEvents representativeNameBox As System.Windows.Forms.TextBox
End Class
End Namespace
