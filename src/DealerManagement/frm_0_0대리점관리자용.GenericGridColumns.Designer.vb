Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumberInput1 As NumberInputControl.NumberInput
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
End Class
End Namespace
