Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents ErrandGrid As DataGridView
    Friend WithEvents TotalAmountLabel As Label
    Friend WithEvents HeaderPanel2 As Panel
    Friend WithEvents ConfirmButton2 As Button
    Friend WithEvents CancelButton4 As Button
    Friend WithEvents PreviewBrowser As WebBrowser
    Friend WithEvents ClearButton As Button
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents NoteBox As TextBoxHint
    Friend WithEvents ContentPanel As Panel
    Friend WithEvents SearchBox As TextBoxHint
    Friend WithEvents RefreshButton As Button
    Friend WithEvents PickupRadio As RadioButton
    Friend WithEvents DeliveryRadio As RadioButton
    Friend WithEvents UrgentRadio As RadioButton
    Friend WithEvents HistoryGrid As DataGridView
    Friend OrderGrid As DataGridView
    Friend WithEvents NameColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As DataGridViewTextBoxColumn
    Friend WithEvents PriceColumn As DataGridViewTextBoxColumn
    Friend WithEvents TotalColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As DataGridViewTextBoxColumn
    Friend WithEvents AddressColumn As DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As DataGridViewTextBoxColumn
    Friend WithEvents NoteColumn As DataGridViewTextBoxColumn
    Friend WithEvents RemoveColumn As DataGridViewTextBoxColumn
    Friend WithEvents EditColumn As DataGridViewTextBoxColumn
    Friend WithEvents CheckColumn As DataGridViewTextBoxColumn
    Friend WithEvents IdColumn As DataGridViewTextBoxColumn
    Friend WithEvents ServiceColumn As DataGridViewTextBoxColumn
    Friend WithEvents PlaceOrderButton As Button
    Friend WithEvents SidePanel As Panel
    Friend WithEvents BackButton As Button
End Class
End Namespace
