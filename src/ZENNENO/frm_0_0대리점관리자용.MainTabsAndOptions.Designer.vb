Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents OptionBoxA As CheckBox
    Friend WithEvents OptionBoxB As CheckBox
    Friend WithEvents OptionBoxC As CheckBox
    Friend WithEvents OptionBoxD As CheckBox
    Friend WithEvents OptionBoxE As CheckBox
    Friend WithEvents ContentPanel4 As Panel
    Friend WithEvents MainTabs As TabControl
    Friend WithEvents FirstTabPage2 As TabPage
    Friend WithEvents SecondTabPage As TabPage
    Friend WithEvents ThirdTabPage As TabPage
    Friend WithEvents FourthTabPage As TabPage
    Friend WithEvents SecondPanel2 As Panel
    Friend WithEvents ThirdPanel2 As Panel
    Friend WithEvents CancelButton2 As Button
    Friend WithEvents LogoPicture As PictureBox
    Friend WithEvents HelpPicture As PictureBox
    Friend WithEvents TitleLabel3 As Label
    Friend WithEvents RegionComboBox4 As ComboBox
    Friend WithEvents StatusLabel7 As Label
    Friend WithEvents InfoLabel2 As Label
    Friend WithEvents CloseButton6 As Button
    Friend WithEvents TypeComboBox3 As ComboBox
    Friend WithEvents AmountInput5 As NumberInputControl.NumberInput
    Friend WithEvents StoreComboBox As ComboBox
    Friend WithEvents YearComboBox As ComboBox
    Friend WithEvents TotalLabel8 As Label
    Friend WithEvents NoteLabel As Label
    Friend WithEvents VersionLabel As Label
End Class
End Namespace
