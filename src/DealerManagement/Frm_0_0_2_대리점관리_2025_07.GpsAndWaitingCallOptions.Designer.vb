Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtField09 As TextBox
    Friend WithEvents txtField06 As TextBox
    Friend WithEvents lblInfo102 As Label
    Friend WithEvents lblInfo103 As Label
    Friend WithEvents lblInfo97 As Label
    Friend WithEvents lblStoreEl30 As Label
    Friend WithEvents lblInfo91 As Label
    Friend WithEvents lblStoreEl31 As Label
    Friend WithEvents lblInfo65 As Label
    Friend WithEvents lblInfo68 As Label
    Friend WithEvents lblInfo54 As Label
    Friend WithEvents lblInfo77 As Label
    Friend WithEvents lblInfo64 As Label
    Friend WithEvents lblText12 As Label
    Friend WithEvents lblInfo75 As Label
    Friend WithEvents lblInfo74 As Label
    Friend WithEvents lblInfo56 As Label
    Friend WithEvents lblInfo79 As Label
    Friend WithEvents lblInfo57 As Label
    Friend WithEvents lblInfo58 As Label
    Friend WithEvents lblInfo59 As Label
    Friend WithEvents lblInfo61 As Label
    Friend WithEvents lblInfo63 As Label
    Friend WithEvents lblInfo71 As Label
    Friend WithEvents lblText23 As Label
    Friend WithEvents pnlBranchCommission As Panel
    Friend WithEvents pnlUsage As Panel
    Friend WithEvents pnlGreenUsage As Panel
    Friend WithEvents pnlRedUnavailable As Panel
    Friend WithEvents pnlRegionalBranchDriverViewFixed As Panel
    Friend WithEvents lblRegionalBranchDriverViewFixed As Label
    Friend WithEvents pnlWaitingCallSetting As Panel
    Friend WithEvents lblWaitingCallSetting As Label
    Friend WithEvents pnlGpsMandatory As Panel
    Friend WithEvents lblGpsMandatory As Label
    Friend WithEvents pnlReceiptRemainingTime As Panel
    Friend WithEvents lblReceiptRemainingTime As Label
    Friend WithEvents pnlSortByCallRemainingTime As Panel
End Class
End Namespace
