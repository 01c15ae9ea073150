Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblSortByCallRemainingTime As Label
    Friend WithEvents pnlFareChangeSameNameChange As Panel
    Friend WithEvents lblFareChangeSameNameChange As Label
    Friend WithEvents pnlSameNameButtonUsage As Panel
    Friend WithEvents lblSameNameButtonUsage As Label
    Friend WithEvents pnlViewByCallHistoryOrder As Panel
    Friend WithEvents lblViewByCallHistoryOrder As Label
    Friend WithEvents pnlTouchLock7Sec As Panel
    Friend WithEvents lblTouchLock7Sec As Label
    Friend WithEvents pnlWithholdingDistributorAccrual As Panel
    Friend WithEvents lblWithholdingDistributorAccrual As Label
    Friend WithEvents pnlMinusCallCatch As Panel
    Friend WithEvents lblMinusCallCatch As Label
    Friend WithEvents pnlDriverOneClickUsageDealerSetting As Panel
    Friend WithEvents lblDriverOneClickUsageDealerSetting As Label
    Friend WithEvents lblUsage As Label
    Friend WithEvents pnlCallCatchOneTouch As Panel
    Friend WithEvents lblCallCatchOneTouch As Label
    Friend WithEvents pnlOtherCompanyDisplayStore As Panel
    Friend WithEvents lblOtherCompanyDisplayStore As Label
    Friend WithEvents pnlCallCatchTwoTouch As Panel
    Friend WithEvents lblCallCatchTwoTouch As Label
    Friend WithEvents pnlOtherCompanyDisplayDriver As Panel
    Friend WithEvents lblOtherCompanyDisplayDriver As Label
    Friend WithEvents pnlBranchMembershipM As Panel
    Friend WithEvents lblBranchMembership As Label
    Friend WithEvents tabPage7 As TabPage
    Friend WithEvents pnlCenterAdminSetting As Panel
    Friend WithEvents lblCenterAdminSetting As Label
    Friend WithEvents lblInfo12 As Label
    Friend WithEvents pnlInterBranchSharingUsage As Panel
    Friend WithEvents lblInterBranchSharingUsage As Label
    Friend WithEvents pnlBranchManagerSettingM As Panel
End Class
End Namespace
