Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewCheckBoxColumn12 As DataGridViewCheckBoxColumn
    Friend WithEvents TabControl5 As TabControl
    Friend WithEvents TabPage_Function5_0 As TabPage
    Friend WithEvents Label43 As Label
    Friend WithEvents Panel338 As Panel
    Friend WithEvents Panel02 As Panel
    Friend WithEvents CheckBox46 As CheckBox
    Friend WithEvents CheckBox45 As CheckBox
    Friend WithEvents CheckBox42 As CheckBox
    Friend WithEvents Button11 As Button
    Friend WithEvents CheckBox297 As CheckBox
    Friend WithEvents Panel341 As Panel
    Friend WithEvents Label269 As Label
    Friend WithEvents Button18 As Button
    Friend WithEvents NumberInput16 As NumberInputControl.NumberInput
    Friend WithEvents Label270 As Label
    Friend WithEvents CheckBox301 As CheckBox
    Friend WithEvents ComboBox59 As ComboBox
    Friend WithEvents Panel452 As Panel
    Friend WithEvents CheckBox298 As CheckBox
    Friend WithEvents Button15 As Button
    Friend WithEvents Label228 As Label
    Friend WithEvents Panel458 As Panel
    Friend WithEvents CheckBox299 As CheckBox
    Friend WithEvents Panel339 As Panel
    Friend WithEvents CheckBox47 As CheckBox
    Friend WithEvents Label268 As Label
    Friend WithEvents Panel461 As Panel
    Friend WithEvents CheckBox48 As CheckBox
    Friend WithEvents Panel08 As Panel
    Friend WithEvents CheckBox56 As CheckBox
    Friend WithEvents Panel09 As Panel
    Friend WithEvents Label267 As Label
    Friend WithEvents CheckBox60 As CheckBox
End Class
End Namespace
