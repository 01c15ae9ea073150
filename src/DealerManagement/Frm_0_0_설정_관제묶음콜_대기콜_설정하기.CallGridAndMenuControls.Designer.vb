Namespace ZENNENO
Partial Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents WaitingCallMenuItem As ToolStripMenuItem
    Friend WithEvents ControlGroupMenuItem As ToolStripMenuItem
    Friend WithEvents CallGrid As DataGridView
    Friend WithEvents HoverPanel As MovablePanel
    Friend WithEvents HostPanel As Panel
    Friend WithEvents SaveButton As Button
    Friend WithEvents ExitMenuItem As ToolStripMenuItem
    Friend WithEvents ResetMenuItem As ToolStripMenuItem
    Friend WithEvents AddMenuItem As ToolStripMenuItem
    Friend WithEvents RemoveMenuItem As ToolStripMenuItem
    Friend WithEvents MoveUpMenuItem As ToolStripMenuItem
    Friend WithEvents MoveDownMenuItem As ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As ToolStripMenuItem
    Friend WithEvents ClearMenuItem As ToolStripMenuItem
    Friend WithEvents PrintMenuItem As ToolStripMenuItem
    Friend WithEvents ImportMenuItem As ToolStripMenuItem
    Friend WithEvents ExportMenuItem As ToolStripMenuItem
    Friend WithEvents RowContextMenu As ContextMenuStrip
    Friend WithEvents RefreshMenuItem As ToolStripMenuItem
    Friend WithEvents HelpMenuItem As ToolStripMenuItem
    Friend WithEvents CloseMenuItem As ToolStripMenuItem
    Friend WithEvents SelectColumn As DataGridViewCheckBoxColumn
    Friend WithEvents IdColumn As DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As DataGridViewTextBoxColumn
    Friend WithEvents PhoneColumn As DataGridViewTextBoxColumn
    Friend WithEvents AreaColumn As DataGridViewTextBoxColumn
    Friend WithEvents GroupColumn As DataGridViewTextBoxColumn
    Friend WithEvents PriorityColumn As DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As DataGridViewTextBoxColumn
    Friend WithEvents TimeColumn As DataGridViewTextBoxColumn
    Friend WithEvents DurationColumn As DataGridViewTextBoxColumn
    Friend WithEvents CountColumn As DataGridViewTextBoxColumn
    Friend WithEvents RemarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents ModifiedColumn As DataGridViewTextBoxColumn
    Friend WithEvents CreatedColumn As DataGridViewTextBoxColumn
End Class
End Namespace
