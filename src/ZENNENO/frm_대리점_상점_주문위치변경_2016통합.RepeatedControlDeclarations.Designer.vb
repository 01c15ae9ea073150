Namespace ZENNENO
Partial Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridMain As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridDetail As System.Windows.Forms.DataGridView
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents TextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CodeMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ConfirmButton2 As System.Windows.Forms.Button
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents ExportButton2 As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents RefreshButton2 As System.Windows.Forms.Button
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton2 As System.Windows.Forms.Button
    Friend WithEvents MoveUpButton As System.Windows.Forms.Button
    Friend WithEvents MoveDownButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents Key2Button As System.Windows.Forms.Button
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents HelpButton As System.Windows.Forms.Button
    Friend WithEvents NextButton2 As System.Windows.Forms.Button
    Friend WithEvents PrevButton As System.Windows.Forms.Button
    Friend WithEvents CopyButton As System.Windows.Forms.Button
    Friend WithEvents PasteButton As System.Windows.Forms.Button
    Friend WithEvents SelectButton As System.Windows.Forms.Button
    Friend WithEvents UndoButton As System.Windows.Forms.Button
End Class
End Namespace
