Namespace DealerManagement
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents driverInfoSaveNowButton As Button
    Friend WithEvents driverInfoNewInputButton As Button
    Friend WithEvents detailPanel As Panel
    Friend WithEvents employmentInsuranceComboBox As ComboBox
    Friend WithEvents branchManagerAgencySelectPanel As Panel
    Friend WithEvents storeBranchNameButton As Button
    Friend WithEvents driverAgencyNameComboBox As ComboBox
    Friend WithEvents serverSelectPanel As Panel
    Friend WithEvents serverSelectComboBox As ComboBox
    Friend WithEvents agencyListGrid As DataGridView
    Friend WithEvents agencyListViewGrid As DataGridView
    Friend WithEvents storeIndividualSettingPanel As Panel
    Friend WithEvents driverUsageLabel As Label
    Friend WithEvents preDispatchDetailAddressLabel As Label
    Friend WithEvents storeLabel31 As Label
    Friend WithEvents cardPaymentLabel As Label
    Friend WithEvents destinationChangeAllowedLabel As Label
    Friend WithEvents driverRadiusLabel As Label
    Friend WithEvents callGrabDelayLabel As Label
    Friend WithEvents driverStoreChargeLabel As Label
    Friend WithEvents deliveryAmountAutoChargeLabel As Label
End Class
End Namespace
