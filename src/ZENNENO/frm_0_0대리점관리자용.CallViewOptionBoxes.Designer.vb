Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents regionComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents titleLabel2 As System.Windows.Forms.Label
    Friend WithEvents resultsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents logoPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents headerPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents footerPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents arrowPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents searchPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents printPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents sealPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents checkPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents detailPanel2 As System.Windows.Forms.Panel
    Friend WithEvents itemLabel As TLabel
    Friend WithEvents refreshTimer3 As System.Windows.Forms.Timer
    Friend WithEvents listPanel As System.Windows.Forms.Panel
    Friend WithEvents enableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents optionsPanel As System.Windows.Forms.Panel
    Friend WithEvents activeCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents userLabel As System.Windows.Forms.Label
    Friend WithEvents defaultCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents detailTab As System.Windows.Forms.TabPage
    Friend WithEvents saveButton4 As System.Windows.Forms.Button
    Friend WithEvents quantityLabel As System.Windows.Forms.Label
    Friend WithEvents quantityInput As NumberInputControl.NumberInput
    Friend WithEvents priceLabel As System.Windows.Forms.Label
End Class
End Namespace
