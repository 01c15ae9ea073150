Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents statusLabel4 As System.Windows.Forms.Label
    Friend WithEvents titleLabel4 As System.Windows.Forms.Label
    Friend WithEvents searchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents toolbarPanel2 As System.Windows.Forms.Panel
    Friend WithEvents saveButton2 As System.Windows.Forms.Button
    Friend WithEvents activeCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents quantityUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents dealerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents nameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents nameLabel As System.Windows.Forms.Label
    Friend WithEvents codeLabel As System.Windows.Forms.Label
    Friend WithEvents cancelButton3 As System.Windows.Forms.Button
    Friend WithEvents codeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents regionComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents searchButton4 As System.Windows.Forms.Button
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents descriptionLabel As System.Windows.Forms.Label
    Friend WithEvents gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents exportMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents printMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents logoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents footerPanel As System.Windows.Forms.Panel
    Friend WithEvents helpPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents refreshPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents printPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents closePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents searchPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents gridPanel As System.Windows.Forms.Panel
    Friend WithEvents dealerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents emptyLabel As System.Windows.Forms.Label
    Friend WithEvents showInactiveCheckBox As System.Windows.Forms.CheckBox
End Class
End Namespace
