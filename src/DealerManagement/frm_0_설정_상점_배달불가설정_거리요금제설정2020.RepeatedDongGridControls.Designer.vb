Namespace DealerManagement
Partial Class frm_0_설정_상점_배달불가설정_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    Friend WithEvents colGpsSetting As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colGpsArea1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGpsZoneName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGpsKind1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colGpsAmount1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGpsUid1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGpsDisplayOrder1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMapLinkXml1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tabStoreIndividual As System.Windows.Forms.TabPage
    Friend WithEvents btnAction5 As System.Windows.Forms.Button
    Friend WithEvents gridDealerDongName As System.Windows.Forms.DataGridView
    Friend WithEvents gridDeliveryBlockSource As System.Windows.Forms.DataGridView
    Friend WithEvents gridDealerDongNameBackup As System.Windows.Forms.DataGridView
    Friend WithEvents colDongSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colDongName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDongRec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents panelOne As System.Windows.Forms.Panel
    Friend WithEvents lblCaption4 As System.Windows.Forms.Label
    Friend WithEvents btnIndividualSetting As System.Windows.Forms.Button
    Friend WithEvents lblCaption6 As System.Windows.Forms.Label
    Friend WithEvents colCheck1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colText1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colText3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMapLongitude As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMapLatitude As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStoreLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStoreGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStoreName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSelectAll As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents gridStoreName As System.Windows.Forms.DataGridView
    Friend WithEvents lblCaption2 As System.Windows.Forms.Label
    Friend WithEvents btnShowAllStores As System.Windows.Forms.Button
    Friend WithEvents lblCaption3 As System.Windows.Forms.Label
    Friend WithEvents txtDealerStoreSearch As System.Windows.Forms.TextBox
End Class
End Namespace
