Namespace ZENNENO
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents InfoLabel01 As Label
    Friend WithEvents InfoLabel02 As Label
    Friend WithEvents InfoLabel03 As Label
    Friend WithEvents InfoLabel04 As Label
    Friend WithEvents InfoLabel05 As Label
    Friend WithEvents InfoLabel06 As Label
    Friend WithEvents InfoLabel07 As Label
    Friend WithEvents InfoLabel08 As Label
    Friend WithEvents InfoLabel09 As Label
    Friend WithEvents InfoLabel10 As Label
    Friend WithEvents InfoLabel11 As Label
    Friend WithEvents InfoLabel12 As Label
    Friend WithEvents InfoLabel13 As Label
    Friend WithEvents InfoLabel14 As Label
    Friend WithEvents InfoLabel15 As Label
    Friend WithEvents InfoLabel16 As Label
    Friend WithEvents InfoLabel17 As Label
    Friend WithEvents InfoLabel18 As Label
    Friend WithEvents InfoLabel19 As Label
    Friend WithEvents InfoLabel20 As Label
    Friend WithEvents InfoLabel21 As Label
    Friend WithEvents InfoLabel22 As Label
    Friend WithEvents ActionButton01 As Button
    Friend WithEvents ActionButton02 As Button
    Friend WithEvents ActionButton03 As Button
    Friend WithEvents ActionButton04 As Button
    Friend WithEvents AmountInput01 As NumberInputControl.NumberInput
    Friend WithEvents InfoLabel24 As Label
    Friend WithEvents AmountInput02 As NumberInputControl.NumberInput
    Friend WithEvents InfoLabel23 As Label
    Friend WithEvents ContentPanel01 As Panel
    Friend WithEvents ContentPanel02 As Panel
    Friend WithEvents ActionButton05 As Button
End Class
End Namespace
