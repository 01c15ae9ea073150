Namespace ZENNENO
Partial Class frm_0_설정_지정요금제_지도_2015
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabDeliveryRates As System.Windows.Forms.TabControl
    Friend WithEvents tabPageOne As System.Windows.Forms.TabPage
    Friend WithEvents tabPageTwo As System.Windows.Forms.TabPage
    Friend WithEvents panelMain As System.Windows.Forms.Panel
    Friend WithEvents mapBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents shopAddressFavoritesGrid As System.Windows.Forms.DataGridView
    Friend WithEvents districtRateGrid As System.Windows.Forms.DataGridView
    Friend WithEvents deleteSelectedDestinationButton As System.Windows.Forms.Button
    Friend WithEvents deleteDistrictRateButton As System.Windows.Forms.Button
    Friend WithEvents addDestinationButton As System.Windows.Forms.Button
    Friend WithEvents saveDistrictRateButton As System.Windows.Forms.Button
    Friend WithEvents deleteZoneSettingButton As System.Windows.Forms.Button
    Friend WithEvents saveDesignatedRateButton As System.Windows.Forms.Button
    Friend WithEvents startDesignatedRateButton As System.Windows.Forms.Button
    Friend WithEvents shopNameGrid As System.Windows.Forms.DataGridView
    Friend WithEvents titleLabel As System.Windows.Forms.Label
    Friend WithEvents addShopDeliveryZoneButton As System.Windows.Forms.Button
    Friend WithEvents button9 As System.Windows.Forms.Button
    Friend WithEvents shopDeliveryAreaGrid As System.Windows.Forms.DataGridView
    Friend WithEvents confirmButton As System.Windows.Forms.Button
    Friend WithEvents saveShopZoneButton As System.Windows.Forms.Button
    Friend WithEvents shopDeliveryFeeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents shopDeliveryZoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents button10 As System.Windows.Forms.Button
    Friend WithEvents button15 As System.Windows.Forms.Button
    Friend WithEvents bulkChangeDeliveryFeeButton As System.Windows.Forms.Button
    Friend WithEvents button14 As System.Windows.Forms.Button
    Friend WithEvents addToAllShopsButton As System.Windows.Forms.Button
    Friend WithEvents shopAreaGrid As System.Windows.Forms.DataGridView
    Friend WithEvents addSelectedZoneButton As System.Windows.Forms.Button
End Class
End Namespace
