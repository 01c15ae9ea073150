Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Caption26 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents ActionButton152 As System.Windows.Forms.Button
    Friend WithEvents ActionButton153 As System.Windows.Forms.Button
    Friend WithEvents ActionButton154 As System.Windows.Forms.Button
    Friend WithEvents ActionButton155 As System.Windows.Forms.Button
    Friend WithEvents ActionButton156 As System.Windows.Forms.Button
    Friend WithEvents ActionButton157 As System.Windows.Forms.Button
    Friend WithEvents ActionButton158 As System.Windows.Forms.Button
    Friend WithEvents ActionButton159 As System.Windows.Forms.Button
    Friend WithEvents ActionButton160 As System.Windows.Forms.Button
    Friend WithEvents ActionButton161 As System.Windows.Forms.Button
    Friend WithEvents ActionButton162 As System.Windows.Forms.Button
    Friend WithEvents ActionButton163 As System.Windows.Forms.Button
    Friend WithEvents ActionButton164 As System.Windows.Forms.Button
    Friend WithEvents ActionButton165 As System.Windows.Forms.Button
    Friend WithEvents ActionButton166 As System.Windows.Forms.Button
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ActionButton167 As System.Windows.Forms.Button
    Friend WithEvents Caption27 As System.Windows.Forms.Label
    Friend WithEvents SenderMapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents DestinationLocationBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents PickupLocationBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents PickupAddressPanel As System.Windows.Forms.Panel
    Friend WithEvents PickupCustomerPanel As System.Windows.Forms.Panel
    Friend WithEvents DropoffAddButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents DropoffCustomerPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents PickupPhonePanel As System.Windows.Forms.Panel
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents AssignDriverBox As ZENNENO.TextBoxHint
    Friend WithEvents WaitingCallRegisterButton As System.Windows.Forms.Button
    Friend WithEvents RegisterCallButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton2 As System.Windows.Forms.Button
End Class
End Namespace
