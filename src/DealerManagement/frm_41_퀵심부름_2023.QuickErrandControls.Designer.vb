Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents QuickErrandButton01 As Button
    Friend WithEvents QuickErrandButton02 As Button
    Friend WithEvents QuickErrandButton03 As Button
    Friend WithEvents QuickErrandButton04 As Button
    Friend WithEvents QuickErrandButton05 As Button
    Friend WithEvents QuickErrandButton06 As Button
    Friend WithEvents QuickErrandButton07 As Button
    Friend WithEvents QuickErrandButton08 As Button
    Friend WithEvents QuickErrandButton09 As Button
    Friend WithEvents QuickErrandButton10 As Button
    Friend WithEvents QuickErrandButton11 As Button
    Friend WithEvents QuickErrandButton12 As Button
    Friend WithEvents QuickErrandButton13 As Button
    Friend WithEvents QuickErrandButton14 As Button
    Friend WithEvents QuickErrandButton15 As Button
    Friend WithEvents QuickErrandButton16 As Button
    Friend WithEvents QuickErrandButton17 As Button
    Friend WithEvents QuickErrandButton18 As Button
    Friend WithEvents QuickErrandButton19 As Button
    Friend WithEvents QuickErrandButton20 As Button
    Friend WithEvents QuickErrandButton21 As Button
    Friend WithEvents QuickErrandButton22 As Button
    Friend WithEvents QuickErrandButton23 As Button
    Friend WithEvents QuickErrandButton24 As Button
    Friend WithEvents QuickErrandGrid01 As DataGridView
    Friend WithEvents QuickErrandGrid02 As DataGridView
    Friend WithEvents QuickErrandPanel01 As Panel
    Friend WithEvents QuickErrandPanel02 As Panel
    Friend WithEvents QuickErrandOption01 As RadioButton
    Friend WithEvents QuickErrandOption02 As RadioButton
    Friend WithEvents QuickErrandOption03 As RadioButton
    Friend WithEvents QuickErrandOption04 As RadioButton
    Friend WithEvents QuickErrandBrowser As WebBrowser
    Friend WithEvents QuickErrandOption05 As RadioButton
    Friend WithEvents QuickErrandOption06 As RadioButton
    Friend WithEvents QuickErrandOption07 As RadioButton
    Friend WithEvents QuickErrandOption08 As RadioButton
    Friend WithEvents QuickErrandPanel03 As Panel
    Friend WithEvents QuickErrandButton25 As Button
End Class
End Namespace
