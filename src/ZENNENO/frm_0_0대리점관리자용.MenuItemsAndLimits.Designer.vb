Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents FilterPanel2 As System.Windows.Forms.Panel
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents EnabledCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LimitUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents OffsetUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents PageSizeUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents RateUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents ShowDetailCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents DetailTabPage As System.Windows.Forms.TabPage
    Friend WithEvents FooterLabel As System.Windows.Forms.Label

End Class
End Namespace
