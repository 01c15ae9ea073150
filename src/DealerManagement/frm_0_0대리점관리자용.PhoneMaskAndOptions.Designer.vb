Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents TitleLabel9 As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents NoticeLabel3 As System.Windows.Forms.Label
    Friend WithEvents SaveButton15 As System.Windows.Forms.Button
    Friend WithEvents CancelButton11 As System.Windows.Forms.Button
    Friend WithEvents EnableAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CodeColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridPanel2 As System.Windows.Forms.Panel
    Friend WithEvents DateLabel4 As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents CountLabel9 As System.Windows.Forms.Label
    Friend WithEvents PhoneMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ActiveCheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents ResetButton8 As System.Windows.Forms.Button
    Friend WithEvents TotalLabel6 As System.Windows.Forms.Label
    Friend WithEvents DetailPanel6 As System.Windows.Forms.Panel
    Friend WithEvents StatusLabel13 As System.Windows.Forms.Label
    Friend WithEvents ReadOnlyCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ExportCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents PrintCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents MonthlyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents WeeklyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TaxCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ApprovedCheckBox2 As System.Windows.Forms.CheckBox
End Class
End Namespace
