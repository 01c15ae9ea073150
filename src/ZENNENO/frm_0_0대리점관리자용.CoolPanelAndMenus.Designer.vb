Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label179 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents CoolPanel3 As Button
    Friend WithEvents CoolPanel1 As RadioButton
    Friend WithEvents CoolPanel2 As Button
    Friend WithEvents OkPictureBox As PictureBox
    Friend WithEvents Btn_Search As Button
    Friend WithEvents oneCoolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel10 As Panel
    Friend WithEvents cool_Label1 As Label
    Friend WithEvents cool_Label2 As Button
    Friend WithEvents cool_Label3 As Button
    Friend WithEvents cool_Label4 As NumberInputControl.NumberInput
    Friend WithEvents ImagePictureBox As PictureBox
    Friend WithEvents separator1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents twoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents threeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents fourToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents allToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpacerButton As Button
    Friend WithEvents hourTimer As Timer
    Friend WithEvents cool_Label5 As Button
    Friend WithEvents timer1 As Timer
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents Column47 As DataGridViewTextBoxColumn
End Class
End Namespace
