Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents SaveButton3 As System.Windows.Forms.Button
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton3 As System.Windows.Forms.Button
    Friend WithEvents ActiveCheck As System.Windows.Forms.CheckBox
    Friend WithEvents LogoPicture2 As System.Windows.Forms.PictureBox
    Friend WithEvents ThumbnailPicture As System.Windows.Forms.PictureBox
    Friend WithEvents BannerPicture As System.Windows.Forms.PictureBox
    Friend WithEvents IconPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents ShowDetailsCheck As System.Windows.Forms.CheckBox
    Friend WithEvents DealerGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents ProductGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents ExportCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ToolbarPanel As System.Windows.Forms.Panel
    Friend WithEvents PrintCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SelectAllCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SearchButton3 As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents RememberCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
End Class
End Namespace
