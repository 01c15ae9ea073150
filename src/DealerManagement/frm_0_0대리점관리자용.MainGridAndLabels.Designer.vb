Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents subtitleLabel5 As System.Windows.Forms.Label
    Friend WithEvents footerLabel3 As System.Windows.Forms.Label
    Friend WithEvents detailLabel3 As System.Windows.Forms.Label
    Friend WithEvents noteLabel8 As System.Windows.Forms.Label
    Friend WithEvents statusLabel17 As System.Windows.Forms.Label
    Friend WithEvents valueLabel3 As System.Windows.Forms.Label
    Friend WithEvents amountLabel4 As System.Windows.Forms.Label
    Friend WithEvents saveButton17 As System.Windows.Forms.Button
    Friend WithEvents deleteButton2 As System.Windows.Forms.Button
    Friend WithEvents dateLabel5 As System.Windows.Forms.Label
    Friend WithEvents codeLabel7 As System.Windows.Forms.Label
    Friend WithEvents nameLabel7 As System.Windows.Forms.Label
    Friend WithEvents phoneLabel4 As System.Windows.Forms.Label
    Friend WithEvents regionLabel2 As System.Windows.Forms.Label
    Friend WithEvents resetButton5 As System.Windows.Forms.Button
    Friend WithEvents countLabel4 As System.Windows.Forms.Label
    Friend WithEvents refreshTimer6 As System.Windows.Forms.Timer
    Friend WithEvents legacyLabel As TLabel
    Friend WithEvents searchButton12 As System.Windows.Forms.Button
    Friend WithEvents closeButton8 As System.Windows.Forms.Button
    Friend WithEvents nameColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codeColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents phoneColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents addressColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents regionColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents statusColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dateColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents exportButton3 As System.Windows.Forms.Button
    Friend WithEvents mainGrid As System.Windows.Forms.DataGridView

End Class
End Namespace
