Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents NameColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InitialSearchColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderHistoryTabs As System.Windows.Forms.TabControl
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents ErrandTab As System.Windows.Forms.TabPage
    Friend WithEvents ErrandPanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel2 As System.Windows.Forms.Panel
    Friend WithEvents DropoffMapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents DropoffDetailAddressBox As TextBoxHint
    Friend WithEvents DropoffCustomerNameBox As TextBoxHint
    Friend WithEvents Caption24 As System.Windows.Forms.Label
    Friend WithEvents GridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents GridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActionButton2 As System.Windows.Forms.Button
    Friend WithEvents GridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents GridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents Caption14 As System.Windows.Forms.Label
    Friend WithEvents ActionButton87 As System.Windows.Forms.Button
    Friend WithEvents ActionButton88 As System.Windows.Forms.Button
    Friend WithEvents ActionButton89 As System.Windows.Forms.Button
    Friend WithEvents Caption15 As System.Windows.Forms.Label
    Friend WithEvents PickupSelectPanel As System.Windows.Forms.Panel
    Friend WithEvents PickupDetailAddressBox As TextBoxHint
    Friend WithEvents PickupAddressBox As TextBoxHint
    Friend WithEvents CustomerPhoneBox As TextBoxHint
    Friend WithEvents Caption23 As System.Windows.Forms.Label
    Friend WithEvents GridView9 As System.Windows.Forms.DataGridView
End Class
End Namespace
