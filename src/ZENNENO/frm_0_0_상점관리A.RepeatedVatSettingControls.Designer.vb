Namespace ZENNENO
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents _storeFeeMethodComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _destinationlessCallAllowedComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _storeVatAccrualComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _vatApplicationLabel As System.Windows.Forms.Label
    Friend WithEvents _actionButton As System.Windows.Forms.Button
    Friend WithEvents _pgmSumDisplaySettingButton As System.Windows.Forms.Button
    Friend WithEvents _panel5 As System.Windows.Forms.Panel
    Friend WithEvents _label67 As System.Windows.Forms.Label
    Friend WithEvents _label68 As System.Windows.Forms.Label
    Friend WithEvents _panel6 As System.Windows.Forms.Panel
    Friend WithEvents _label35 As System.Windows.Forms.Label
    Friend WithEvents _label34 As System.Windows.Forms.Label
    Friend WithEvents _cardChargeFeeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _cardChargeFeeBulkSetButton As System.Windows.Forms.Button
    Friend WithEvents _storeRecNoLabel As System.Windows.Forms.Label
    Friend WithEvents _label41 As System.Windows.Forms.Label
    Friend WithEvents _vatApplicationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _label40 As System.Windows.Forms.Label
    Friend WithEvents _vatSaveButton As System.Windows.Forms.Button
    Friend WithEvents _storeVatApplicationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _expenseEvidenceAllowedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _detailsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _basicStoreDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _checkBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _individualStoreSettingPanel As System.Windows.Forms.Panel
    Friend WithEvents _availableLabel As System.Windows.Forms.Label
    Friend WithEvents _unavailableLabel As System.Windows.Forms.Label
    Friend WithEvents _imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents _label71 As System.Windows.Forms.Label
    Friend WithEvents _label70 As System.Windows.Forms.Label
    Friend WithEvents _label74 As System.Windows.Forms.Label
    Friend WithEvents _label73 As System.Windows.Forms.Label
    Friend WithEvents _label72 As System.Windows.Forms.Label
    Friend WithEvents _label77 As System.Windows.Forms.Label
    Friend WithEvents _label76 As System.Windows.Forms.Label
    Friend WithEvents _label78 As System.Windows.Forms.Label
End Class
End Namespace
