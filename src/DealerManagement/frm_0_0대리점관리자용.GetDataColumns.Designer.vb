Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents GetDataColumn01 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn02 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn03 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn04 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn05 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn06 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn07 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn08 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn09 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDataColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
