Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents DriverSearchGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DropoffAddressPanel As System.Windows.Forms.Panel
    Friend WithEvents DropoffAddressBox As TextBoxHint
    Friend WithEvents DropoffPhoneBox As TextBoxHint
    Friend WithEvents PickupPhoneBox As TextBoxHint
    Friend CanvasPanel As System.Windows.Forms.Panel
    Friend WithEvents StoreSelectCloseButton As System.Windows.Forms.Button
    Friend WithEvents Caption2 As System.Windows.Forms.Label
    Friend WithEvents StoreSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents StoreInfoPanel As System.Windows.Forms.Panel
    Friend WithEvents StoreMobileBox As System.Windows.Forms.TextBox
    Friend WithEvents StoreAddressBox As System.Windows.Forms.TextBox
    Friend WithEvents StoreCaption18 As System.Windows.Forms.Label
    Friend WithEvents StoreLocationButton As System.Windows.Forms.Button
    Friend WithEvents StoreNameCaption As System.Windows.Forms.Label
    Friend WithEvents StoreCaption11 As System.Windows.Forms.Label
    Friend WithEvents StoreCaption16 As System.Windows.Forms.Label
    Friend WithEvents StoreDetailAddressBox As System.Windows.Forms.TextBox
    Friend WithEvents StoreSaveChangesButton As System.Windows.Forms.Button
    Friend WithEvents StoreNewAddButton As System.Windows.Forms.Button
    Friend WithEvents StoreLandlineBox As System.Windows.Forms.TextBox
    Friend WithEvents StoreCloseButton As System.Windows.Forms.Button
    Friend WithEvents StoreCustomerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StoreCustomerNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreContactColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreAddressColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreDetailColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreMobileColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StorePhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreNoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreGradeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreAgencyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
