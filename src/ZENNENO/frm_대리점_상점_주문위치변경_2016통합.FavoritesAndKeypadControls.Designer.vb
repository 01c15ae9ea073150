Namespace ZENNENO
Partial Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents _favoriteGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _destinationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _fareColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _beforeSurchargeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _favoriteLatColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _favoriteLngColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _fareTabControl As System.Windows.Forms.TabControl
    Friend WithEvents _designatedFareTab As System.Windows.Forms.TabPage
    Friend WithEvents _fixedFareDestButton As System.Windows.Forms.Button
    Friend WithEvents _initButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents _fixedDestBox As System.Windows.Forms.TextBox
    Friend WithEvents _mapBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents _addressSearchBox As TextBoxHint
    Friend WithEvents _deliveryAreaCombo As System.Windows.Forms.ComboBox
    Friend WithEvents _mapSearchButton2 As System.Windows.Forms.Button
    Friend WithEvents _timeLabel As System.Windows.Forms.Label
    Friend WithEvents _dongAddressPanel As System.Windows.Forms.Panel
    Friend WithEvents _num1Button As System.Windows.Forms.Button
    Friend WithEvents _num6Button As System.Windows.Forms.Button
    Friend WithEvents _num2Button As System.Windows.Forms.Button
    Friend WithEvents _num7Button As System.Windows.Forms.Button
    Friend WithEvents _num3Button As System.Windows.Forms.Button
    Friend WithEvents _num8Button As System.Windows.Forms.Button
    Friend WithEvents _num4Button As System.Windows.Forms.Button
    Friend WithEvents _num9Button As System.Windows.Forms.Button
    Friend WithEvents _num5Button As System.Windows.Forms.Button
    Friend WithEvents _num0Button As System.Windows.Forms.Button
    Friend WithEvents _numMButton As System.Windows.Forms.Button
    Friend WithEvents _backToPanelButton As System.Windows.Forms.Button
    Friend WithEvents _numBkButton As System.Windows.Forms.Button
End Class
End Namespace
