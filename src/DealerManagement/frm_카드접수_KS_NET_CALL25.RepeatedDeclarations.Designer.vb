Namespace DealerManagement
Partial Class frm_카드접수_KS_NET_CALL25
    Inherits System.Windows.Forms.Form

    Friend WithEvents _paymentMethodTabs As System.Windows.Forms.TabControl
    Friend WithEvents _iconList As System.Windows.Forms.ImageList
    Friend WithEvents _cardVanTab As System.Windows.Forms.TabPage
    Friend WithEvents _cardNumberLabel As System.Windows.Forms.Label
    Friend WithEvents _expiryLabel As System.Windows.Forms.Label
    Friend WithEvents _footerLabel As System.Windows.Forms.Label
    Friend WithEvents _installmentLabel As System.Windows.Forms.Label
    Friend WithEvents _approvalLabel As System.Windows.Forms.Label
    Friend WithEvents _amountLabel As System.Windows.Forms.Label
    Friend WithEvents _businessNumberPart3Box As System.Windows.Forms.TextBox
    Friend WithEvents _businessNumberPart2Box As System.Windows.Forms.TextBox
    Friend WithEvents _mobilePart3Box As System.Windows.Forms.TextBox
    Friend WithEvents _phonePart3Box As System.Windows.Forms.TextBox
    Friend WithEvents _mobilePart2Box As System.Windows.Forms.TextBox
    Friend WithEvents _phonePart2Box As System.Windows.Forms.TextBox
    Friend WithEvents _residentNumberPart1Box As System.Windows.Forms.TextBox
    Friend WithEvents _mobilePart1Box As System.Windows.Forms.TextBox
    Friend WithEvents _phonePart1Box As System.Windows.Forms.TextBox
    Friend WithEvents _businessNumberPart1Box As System.Windows.Forms.TextBox
    Friend WithEvents _agreeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents _mainPanel As System.Windows.Forms.Panel
    Friend WithEvents _label32 As System.Windows.Forms.Label
    Friend WithEvents _label33 As System.Windows.Forms.Label
    Friend WithEvents _consentTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents _consentTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents _storeNameLabel As System.Windows.Forms.Label
    Friend WithEvents _closeButton As System.Windows.Forms.Button
    Friend WithEvents _applyButton As System.Windows.Forms.Button
    Friend WithEvents _balanceLabel As System.Windows.Forms.Label
    Friend WithEvents _label36 As System.Windows.Forms.Label
    Friend WithEvents _label37 As System.Windows.Forms.Label
    Friend WithEvents _searchTextBox As System.Windows.Forms.TextBox
End Class
End Namespace
