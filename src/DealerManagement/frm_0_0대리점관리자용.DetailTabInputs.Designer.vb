Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderLabel5 As System.Windows.Forms.Label
    Friend WithEvents NoteLabel9 As System.Windows.Forms.Label
    Friend WithEvents CodeBox As System.Windows.Forms.TextBox
    Friend WithEvents NameBox As System.Windows.Forms.TextBox
    Friend WithEvents RegionCombo As System.Windows.Forms.ComboBox
    Friend WithEvents TypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents QuantityInput8 As NumberInputControl.NumberInput
    Friend WithEvents TotalLabel11 As System.Windows.Forms.Label
    Friend WithEvents GradeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents StatusCombo As System.Windows.Forms.ComboBox
    Friend WithEvents SortCombo As System.Windows.Forms.ComboBox
    Friend WithEvents HintBox As TextBoxHint
    Friend WithEvents MainTab As System.Windows.Forms.TabPage
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents PriceLabel3 As System.Windows.Forms.Label
    Friend WithEvents LevelCombo As System.Windows.Forms.ComboBox
    Friend WithEvents BranchCombo As System.Windows.Forms.ComboBox
    Friend WithEvents AddressBox As System.Windows.Forms.TextBox
    Friend WithEvents YearCombo As System.Windows.Forms.ComboBox
    Friend WithEvents MemoBox As System.Windows.Forms.TextBox
    Friend WithEvents LogoPicture5 As System.Windows.Forms.PictureBox
    Friend WithEvents StampPicture As System.Windows.Forms.PictureBox
    Friend WithEvents SignaturePicture As System.Windows.Forms.PictureBox
    Friend WithEvents PhotoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DetailTab3 As System.Windows.Forms.TabPage
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents ActiveCheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents StatusLabel8 As System.Windows.Forms.Label
    Friend WithEvents SidePanel3 As System.Windows.Forms.Panel
End Class
End Namespace
