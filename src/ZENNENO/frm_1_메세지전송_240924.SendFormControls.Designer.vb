Namespace ZENNENO
Partial Class frm_1_메세지전송_240924
    Inherits System.Windows.Forms.Form

    Friend WithEvents SendButton As System.Windows.Forms.Button
    Friend WithEvents ChatLog As System.Windows.Forms.RichTextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents InputBox As System.Windows.Forms.RichTextBox
    Friend WithEvents RecipientGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CourierSelectAllButton As System.Windows.Forms.Button
    Friend WithEvents AttachmentGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents MessageTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents RecipientLabel As System.Windows.Forms.Label
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents StartDateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndDateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents PreviewBox As System.Windows.Forms.RichTextBox
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ContactGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SummaryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents SubjectTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SubjectLabel As System.Windows.Forms.Label
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
End Class
End Namespace
