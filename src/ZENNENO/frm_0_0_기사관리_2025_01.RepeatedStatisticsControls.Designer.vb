Namespace ZENNENO
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents _statisticsDisplaySettingTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _panel14 As System.Windows.Forms.Panel
    Friend WithEvents _label72 As System.Windows.Forms.Label
    Friend WithEvents _statDeductionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _statStoreOutCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _statAgencyInCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _statEmploymentInsuranceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _statAgencyOutCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _statStoreInCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _statWithholdingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _statFeeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _statisticsShowHideButton As System.Windows.Forms.Button
    Friend WithEvents _statNewVersionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _label74 As System.Windows.Forms.Label
    Friend WithEvents _nationalityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _foreignerCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _foreignResidencePanel As System.Windows.Forms.Panel
    Friend WithEvents _label75 As System.Windows.Forms.Label
    Friend WithEvents _residenceCodeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _label76 As System.Windows.Forms.Label
    Friend WithEvents _label73 As System.Windows.Forms.Label
    Friend WithEvents _comboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents _regionFixedCallViewCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _batchDeliveryTimeButton As System.Windows.Forms.Button
    Friend WithEvents _selectedForceLogoutButton As System.Windows.Forms.Button
    Friend WithEvents _passwordUpdateButton As System.Windows.Forms.Button
    Friend WithEvents _virtualAccountIssueWarningLabel As System.Windows.Forms.Label
    Friend WithEvents _label78 As System.Windows.Forms.Label
    Friend WithEvents _distanceSettingMetersInput As NumberInputControl.NumberInput
    Friend WithEvents _distanceSettingSaveButton As System.Windows.Forms.Button
    Friend WithEvents _distanceSettingPanel As System.Windows.Forms.Panel
    Friend WithEvents _groupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents _label83 As System.Windows.Forms.Label
    Friend WithEvents _partTimeInsuranceUsedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _actualVehicleNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label82 As System.Windows.Forms.Label
End Class
End Namespace
