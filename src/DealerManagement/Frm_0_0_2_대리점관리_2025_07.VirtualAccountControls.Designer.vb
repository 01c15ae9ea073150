Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtVirtualAccountContractAmount As TextBox
    Friend WithEvents btnAction29 As Button
    Friend WithEvents lblInfo07 As Label
    Friend WithEvents txtField01 As TextBox
    Friend WithEvents btnAction34 As Button
    Friend WithEvents lblInfo09 As Label
    Friend WithEvents btnAction33 As Button
    Friend WithEvents lblInfo08 As Label
    Friend WithEvents txtField04 As TextBox
    Friend WithEvents txtField02 As TextBox
    Friend WithEvents numVirtualWithdrawalFee As NumberInputControl.NumberInput
    Friend WithEvents numVirtualDepositFee As NumberInputControl.NumberInput
    Friend WithEvents cmbIntegratedVirtualAccountUsage As ComboBox
    Friend WithEvents btnAction35 As Button
    Friend WithEvents pnlIntegratedVirtualAccountHistory As Panel
    Friend WithEvents btnVirtualAccountCancelDelete As Button
    Friend WithEvents lblVirtualAccountNumber As Label
    Friend WithEvents pnlIntegratedVirtualAccountApply As Panel
    Friend WithEvents cmbIntegratedVirtualAccountBank As ComboBox
    Friend WithEvents btnIntegratedVirtualAccountApply As Button
    Friend WithEvents lblInfo42 As Label
    Friend WithEvents lblIntegratedVirtualAccountBankName As Label
    Friend WithEvents lblIntegratedVirtualAccountNumber As Label
    Friend WithEvents lblInfo10 As Label
    Friend WithEvents btnAction27 As Button
    Friend WithEvents numVirtualMinBalance As NumberInputControl.NumberInput
    Friend WithEvents cmbMasterDistributorSetting As ComboBox
    Friend WithEvents btnViewDistributorSetting As Button
    Friend WithEvents btnAction43 As Button
    Friend WithEvents txtDistributorName As TextBox
    Friend WithEvents btnAction37 As Button
    Friend WithEvents btnAction41 As Button
    Friend WithEvents lblInfo14 As Label
    Friend WithEvents txtField08 As TextBox
    Friend WithEvents btnAction28 As Button
End Class
End Namespace
