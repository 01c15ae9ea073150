Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents SubmitButton As Button
    Friend WithEvents RefreshTimer As Timer
    Friend WithEvents BlinkTimer As Timer
    Friend WithEvents PollTimer As Timer
    Friend WithEvents PhoneTextBox As MaskedTextBox
    Friend WithEvents FaxTextBox As MaskedTextBox
    Friend WithEvents StatusLabel3 As Label
    Friend WithEvents ClockTimer As Timer
    Friend WithEvents HintLabel As Label
    Friend WithEvents NoteLabel2 As Label
    Friend WithEvents DateLabel2 As Label
    Friend WithEvents ErrorLabel As Label
    Friend WithEvents ContentPanel2 As Panel
    Friend WithEvents CountLabel3 As Label
    Friend WithEvents DealerGrid3 As DataGridView
    Friend WithEvents StockGrid As DataGridView
    Friend WithEvents OrderGrid As DataGridView
    Friend WithEvents HistoryGrid2 As DataGridView
    Friend WithEvents AutoSaveTimer As Timer
    Friend WithEvents SummaryGrid3 As DataGridView

End Class
End Namespace
