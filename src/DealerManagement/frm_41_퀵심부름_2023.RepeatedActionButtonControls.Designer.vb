Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridView10 As System.Windows.Forms.DataGridView
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridView11 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser4 As System.Windows.Forms.WebBrowser

    Friend WithEvents ActionButton69 As System.Windows.Forms.Button
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents ActionButton70 As System.Windows.Forms.Button
    Friend WithEvents ActionButton71 As System.Windows.Forms.Button
    Friend WithEvents ActionButton72 As System.Windows.Forms.Button
    Friend WithEvents ActionButton73 As System.Windows.Forms.Button
    Friend WithEvents ActionButton90 As System.Windows.Forms.Button
    Friend WithEvents ActionButton91 As System.Windows.Forms.Button
    Friend WithEvents ActionButton92 As System.Windows.Forms.Button
    Friend WithEvents ActionButton93 As System.Windows.Forms.Button
    Friend WithEvents ActionButton94 As System.Windows.Forms.Button
    Friend WithEvents ActionButton95 As System.Windows.Forms.Button
    Friend WithEvents ActionButton96 As System.Windows.Forms.Button
    Friend WithEvents ActionButton97 As System.Windows.Forms.Button
    Friend WithEvents ActionButton98 As System.Windows.Forms.Button
    Friend WithEvents ActionButton99 As System.Windows.Forms.Button
    Friend WithEvents ActionButton100 As System.Windows.Forms.Button
    Friend WithEvents ActionButton101 As System.Windows.Forms.Button
    Friend WithEvents ActionButton102 As System.Windows.Forms.Button
    Friend WithEvents ActionButton103 As System.Windows.Forms.Button
    Friend WithEvents ActionButton104 As System.Windows.Forms.Button
    Friend WithEvents ActionButton105 As System.Windows.Forms.Button
    Friend WithEvents ActionButton106 As System.Windows.Forms.Button
    Friend WithEvents ActionButton107 As System.Windows.Forms.Button
    Friend WithEvents ActionButton108 As System.Windows.Forms.Button
    Friend WithEvents ActionButton109 As System.Windows.Forms.Button
    Friend WithEvents ActionButton110 As System.Windows.Forms.Button
End Class
End Namespace
