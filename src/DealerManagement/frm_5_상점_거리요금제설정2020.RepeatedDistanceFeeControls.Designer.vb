Namespace DealerManagement
Partial Class frm_5_상점_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    Friend WithEvents _excessFeeLabel As System.Windows.Forms.Label
    Friend WithEvents _excessDistanceLabel As System.Windows.Forms.Label
    Friend WithEvents _label17 As System.Windows.Forms.Label
    Friend WithEvents _basicFeeLabel As System.Windows.Forms.Label
    Friend WithEvents _label16 As System.Windows.Forms.Label
    Friend WithEvents _label13 As System.Windows.Forms.Label
    Friend WithEvents _label15 As System.Windows.Forms.Label
    Friend WithEvents _distanceBandFeeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _deliveryDongGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _startDistanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _maxDistanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _feeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _label9 As System.Windows.Forms.Label
    Friend WithEvents _tabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents _mapBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents _button5 As System.Windows.Forms.Button
    Friend WithEvents _button7 As System.Windows.Forms.Button
    Friend WithEvents _button6 As System.Windows.Forms.Button
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _deleteMapSettingButton1 As System.Windows.Forms.Button
    Friend WithEvents _saveMapSettingButton1 As System.Windows.Forms.Button
    Friend WithEvents _startMapSettingButton1 As System.Windows.Forms.Button
    Friend WithEvents _mapLinkedAreaGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents _linkedAreaOriginalGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _panel2 As System.Windows.Forms.Panel
    Friend WithEvents _mapLinkedAreaGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents _deleteMapSettingButton3 As System.Windows.Forms.Button
    Friend WithEvents _saveMapSettingButton3 As System.Windows.Forms.Button
    Friend WithEvents _startMapSettingButton3 As System.Windows.Forms.Button
    Friend WithEvents _mapBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents _storeSelectTimer As System.Windows.Forms.Timer
    Friend WithEvents _dbCountLabel As System.Windows.Forms.Label
End Class
End Namespace
