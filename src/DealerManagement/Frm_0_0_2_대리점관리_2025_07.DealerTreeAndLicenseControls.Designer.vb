Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Friend WithEvents numInput1 As NumberInputControl.NumberInput
    Friend WithEvents btnAction57 As Button
    Friend WithEvents pnlPanel14 As Panel
    Friend WithEvents numDealerFee As NumberInputControl.NumberInput
    Friend WithEvents imageListIcons As ImageList
    Friend WithEvents cmbDepositDealerB1 As ComboBox
    Friend WithEvents cmbDepositDealerB2 As ComboBox
    Friend WithEvents tabDealerBasicOptions As TabControl
    Friend WithEvents tabDealerBasic As TabPage
    Friend WithEvents pnlTemp As Panel
    Friend WithEvents pnlPanel5 As Panel
    Friend WithEvents pnlDriverEl6 As Panel
    Friend WithEvents chkDriverOneTouchCallCatch As CheckBox
    Friend WithEvents btnSaveOneTouchSettings As Button
    Friend WithEvents lblInfo101 As Label
    Friend WithEvents dgvDealerList As DataGridView
    Friend WithEvents pnlDistributorBranchRegional As Panel
    Friend WithEvents tabPage3 As TabPage
    Friend WithEvents lblInfo05 As Label
    Friend WithEvents treeDistributorBranchDealer As TreeView
    Friend WithEvents lblRemainingPercent As Label
    Friend WithEvents lblCode As Label
    Friend WithEvents pnlBusinessLicenseCheck As Panel
    Private WithEvents btnUploadLicense As Button
    Friend WithEvents btnRejectRegistration As Button
    Friend WithEvents btnLoadBusinessLicense As Button
    Friend WithEvents chkConfirmed As CheckBox
    Friend WithEvents txtPhoneFax As TextBox
    Friend WithEvents btnSaveBusinessNumberChange As Button
    Friend WithEvents pnlBusinessNumberSelect As Panel
    Friend WithEvents lblBusinessRegistrationNo As Label
    Friend WithEvents lblInfo43 As Label
    Friend WithEvents lblInfo45 As Label

End Class
End Namespace
