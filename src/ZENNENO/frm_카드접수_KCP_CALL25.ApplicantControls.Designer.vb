Namespace ZENNENO
Partial Class frm_카드접수_KCP_CALL25
    Inherits System.Windows.Forms.Form

    Friend WithEvents MobilePart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResidentNumberPart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResidentNumberPart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents BankNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents AccountNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DepositorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AcceptMethodTabControl As System.Windows.Forms.TabControl
    Friend WithEvents CardPgTabPage As System.Windows.Forms.TabPage
    Friend WithEvents IconImageList As System.Windows.Forms.ImageList
    Friend WithEvents CardVanTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents BusinessNumberPart3VanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNumberPart2VanTextBox As System.Windows.Forms.TextBox

End Class
End Namespace
