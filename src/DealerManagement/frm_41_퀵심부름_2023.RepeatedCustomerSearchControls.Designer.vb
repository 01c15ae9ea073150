Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents DropoffMapSearchButton As System.Windows.Forms.Button
    Friend WithEvents PickupMapSearchButton As System.Windows.Forms.Button
    Friend WithEvents ActionButton5 As System.Windows.Forms.Button
    Friend WithEvents PickupDropoffSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents SearchCloseButton As System.Windows.Forms.Button
    Friend WithEvents PickupDropoffGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Caption10 As System.Windows.Forms.Label
    Friend WithEvents PickupDropoffSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents ExistingCustomerSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents SelectCloseButton As System.Windows.Forms.Button
    Friend WithEvents ExistingCustomerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CustomerNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContactColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExtraColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExtraColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExtraColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExtraColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LongitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LatitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecordNumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Caption13 As System.Windows.Forms.Label
    Friend WithEvents ExistingCustomerSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents QuickCustomersOnlyRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AllViewRadio As System.Windows.Forms.RadioButton
    Friend WithEvents StoreCustomersOnlyRadio As System.Windows.Forms.RadioButton
    Friend WithEvents UpButton As System.Windows.Forms.Button
    Friend WithEvents DownButton As System.Windows.Forms.Button
End Class
End Namespace
