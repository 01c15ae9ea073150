Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents firstPicture As System.Windows.Forms.PictureBox
    Friend WithEvents secondPicture As System.Windows.Forms.PictureBox
    Friend WithEvents thirdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents fourthPicture As System.Windows.Forms.PictureBox
    Friend WithEvents fifthPicture As System.Windows.Forms.PictureBox
    Friend WithEvents sixthPicture As System.Windows.Forms.PictureBox
    Friend WithEvents seventhPicture As System.Windows.Forms.PictureBox
    Friend WithEvents statusLabel10 As System.Windows.Forms.Label
    Friend WithEvents eighthPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ninthPicture As System.Windows.Forms.PictureBox
    Friend WithEvents titleTLabel As TLabel
    Friend WithEvents confirmPicture As System.Windows.Forms.PictureBox
    Friend WithEvents nameLabel3 As System.Windows.Forms.Label
    Friend WithEvents saveButton7 As System.Windows.Forms.Button
    Friend WithEvents addressLabel4 As System.Windows.Forms.Label
    Friend WithEvents categoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents quantityInput9 As NumberInputControl.NumberInput
    Friend WithEvents priceInput3 As NumberInputControl.NumberInput
    Friend WithEvents statusComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents codeLabel5 As System.Windows.Forms.Label
    Friend WithEvents remarksTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TentativeAssignTimeInput As NumberInputControl.NumberInput
End Class
End Namespace
