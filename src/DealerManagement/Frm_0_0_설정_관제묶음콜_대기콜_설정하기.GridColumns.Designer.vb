Namespace ZENNENO
Partial Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridColumn01 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn02 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn03 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn04 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn05 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn06 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn07 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn08 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn09 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
