Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents InfoLabel3 As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents DetailsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents NameTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents FilterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CodeTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents AddressTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RegionComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents GradeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TypeComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
End Class
End Namespace
