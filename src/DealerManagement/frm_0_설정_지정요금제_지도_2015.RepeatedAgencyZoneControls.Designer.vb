Namespace DealerManagement
Partial Class frm_0_설정_지정요금제_지도_2015
    Inherits System.Windows.Forms.Form

    Friend WithEvents _addSelectedZoneButton As System.Windows.Forms.Button
    Friend WithEvents _addZoneButton As System.Windows.Forms.Button
    Friend WithEvents _deleteAgencyZoneButton As System.Windows.Forms.Button
    Friend WithEvents _shopNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _bulkAddButton As System.Windows.Forms.Button
    Friend WithEvents _saveAgencyZoneButton As System.Windows.Forms.Button
    Friend WithEvents _addressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _agencyDeliveryZoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _printButton As System.Windows.Forms.Button
    Friend WithEvents _button13 As System.Windows.Forms.Button
    Friend WithEvents _exitButton As System.Windows.Forms.Button
    Friend WithEvents _agencyNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _deleteShopZoneButton As System.Windows.Forms.Button
    Friend WithEvents _helpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents _shopSelectTimer As System.Windows.Forms.Timer
    Friend WithEvents _linkedZoneOriginalGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _agencyZoneGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _mapZoneDisplayGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _tempGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _rateMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _addDongDeliveryZoneItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _destinationMapPanel As System.Windows.Forms.Panel
    Friend WithEvents _zoneSettingAllPanel As System.Windows.Forms.Panel
    Friend WithEvents _wwwMapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents _addPanel As System.Windows.Forms.Panel
    Friend WithEvents _latitudeLabel As System.Windows.Forms.Label
    Friend WithEvents _addDestinationFromMapButton As System.Windows.Forms.Button
    Friend WithEvents _longitudeLabel As System.Windows.Forms.Label
    Friend WithEvents _destinationNameLabel As System.Windows.Forms.Label
    Friend WithEvents _destinationNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _button1 As System.Windows.Forms.Button
    Friend WithEvents _label1 As System.Windows.Forms.Label
End Class
End Namespace
