Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents Column01 As DataGridViewTextBoxColumn
    Friend WithEvents Column02 As DataGridViewTextBoxColumn
    Friend WithEvents Column03 As DataGridViewTextBoxColumn
    Friend WithEvents Column04 As DataGridViewTextBoxColumn
    Friend WithEvents Column05 As DataGridViewTextBoxColumn
    Friend WithEvents Column06 As DataGridViewTextBoxColumn
    Friend WithEvents Column07 As DataGridViewTextBoxColumn
    Friend WithEvents Column08 As DataGridViewTextBoxColumn
    Friend WithEvents Column09 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column16 As DataGridViewTextBoxColumn
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents Column18 As DataGridViewTextBoxColumn
    Friend WithEvents Column19 As DataGridViewTextBoxColumn
    Friend WithEvents Column20 As DataGridViewTextBoxColumn
    Friend WithEvents Column21 As DataGridViewTextBoxColumn
    Friend WithEvents Column22 As DataGridViewTextBoxColumn
    Friend WithEvents Button01 As Button
    Friend WithEvents Button02 As Button
    Friend WithEvents Label01 As Label
    Friend WithEvents Label02 As Label
    Friend WithEvents Panel01 As Panel
    Friend WithEvents Button03 As Button
    Friend WithEvents Label03 As Label
    Friend WithEvents Label04 As Label
    Friend WithEvents Label05 As Label
    Friend WithEvents Label06 As Label
    Friend WithEvents Label07 As Label
    Friend WithEvents NumberInput01 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput02 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput03 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput04 As NumberInputControl.NumberInput
End Class
End Namespace
