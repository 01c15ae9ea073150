Namespace ZENNENO
Partial Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextColumn0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TextColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents AgencyMarkerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents MenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsTabs As System.Windows.Forms.TabControl
    Friend WithEvents FirstTabPage As System.Windows.Forms.TabPage
    Friend WithEvents MessagePanel As System.Windows.Forms.Panel
    Friend WithEvents SecondTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MessageContentBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents MenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
End Class
End Namespace
