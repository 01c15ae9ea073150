Namespace DealerManagement
Partial Class frm_5_상점_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    Friend WithEvents selectedRowLabel As System.Windows.Forms.Label
    Friend WithEvents mapBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents exceptionAreaPanel2 As System.Windows.Forms.Panel
    Friend WithEvents gpsAreaColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gpsAmountColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gpsLimitColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gpsDisplayOrderColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents areaFeeEditContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents editAreaFeeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents copyAllButton2 As System.Windows.Forms.Button
    Friend WithEvents copyAreaOnlyButton As System.Windows.Forms.Button
    Friend WithEvents copyTypeContentPanel As System.Windows.Forms.Panel
    Friend WithEvents copyTypeDescLabel2 As System.Windows.Forms.Label
    Friend WithEvents copyTypeDescLabel1 As System.Windows.Forms.Label
    Friend WithEvents copyTypeDescLabel0 As System.Windows.Forms.Label
    Friend WithEvents copyTypeDescLabel3 As System.Windows.Forms.Label
    Friend WithEvents exceptionAreaBackPanel2 As System.Windows.Forms.Panel
    Friend WithEvents feeAmountDistanceBackPanel As System.Windows.Forms.Panel
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents deliveryDongBackPanel As System.Windows.Forms.Panel
    Friend WithEvents deliveryDongSurchargeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents copyDongOnlyButton As System.Windows.Forms.Button
    Friend WithEvents feeMethodPanel As System.Windows.Forms.Panel
    Friend WithEvents basicFeeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents naviFeeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents gpsAreaColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gpsZoneNameColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gpsTypeColumn1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents gpsAmountColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gpsUidColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gpsDisplayOrderColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mapLinkXmlColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents drawTimer As System.Windows.Forms.Timer
    Friend WithEvents exceptionAreaButton As System.Windows.Forms.Button

End Class
End Namespace
