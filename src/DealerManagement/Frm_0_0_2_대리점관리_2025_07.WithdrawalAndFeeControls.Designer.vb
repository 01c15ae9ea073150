Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblInfo26 As Label
    Friend WithEvents btnViewDealerSetting As Button
    Friend WithEvents btnAction48 As Button
    Friend WithEvents txtDesignatedDealerA As TextBox
    Friend WithEvents numVirtualStoreDepositFeeWaiver As NumberInputControl.NumberInput
    Friend WithEvents lblInfo27 As Label
    Friend WithEvents btnAction49 As Button
    Friend WithEvents lblInfo28 As Label
    Friend WithEvents lblInfo29 As Label
    Friend WithEvents numDealerPointKeepBalance As NumberInputControl.NumberInput
    Friend WithEvents lblInfo30 As Label
    Friend WithEvents btnAction51 As Button
    Friend WithEvents chkStoreCardChargeEnabled As CheckBox
    Friend WithEvents pnlPanel6 As Panel
    Friend WithEvents tabMain As TabControl
    Friend WithEvents tabPage1 As TabPage
    Friend WithEvents tabPage2 As TabPage
    Friend WithEvents lblInfo31 As Label
    Friend WithEvents numDailyWithdrawableAmount As NumberInputControl.NumberInput
    Friend WithEvents lblInfo32 As Label
    Friend WithEvents btnDealerDailyWithdrawable As Button
    Friend WithEvents btnAction08 As Button
    Friend WithEvents numDailyWithdrawableAutoSetting As NumberInputControl.NumberInput
    Friend WithEvents lblInfo34 As Label
    Friend WithEvents lblInfo33 As Label
    Friend WithEvents txtRegionalBranchNameA As TextBox
    Friend WithEvents lblInfo36 As Label
    Friend WithEvents lblVirtualParentAccountVendor As Label
    Friend WithEvents numWithdrawalFee As NumberInputControl.NumberInput
    Friend WithEvents numDepositFee As NumberInputControl.NumberInput
    Friend WithEvents lblInfo38 As Label
    Friend WithEvents lblInfo37 As Label
    Friend WithEvents btnAction55 As Button
    Friend WithEvents btnAction54 As Button
    Friend WithEvents chkExcludeSuspended As CheckBox
    Friend WithEvents pnlCancelCallSetting As Panel
    Friend WithEvents numAssignCancelPenaltyCumulativeCount As NumberInputControl.NumberInput
End Class
End Namespace
