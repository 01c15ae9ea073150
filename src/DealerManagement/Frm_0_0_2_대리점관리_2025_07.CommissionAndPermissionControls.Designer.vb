Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Friend WithEvents _txtBranchNameA As TextBox
    Friend WithEvents _numDistributorCommission As NumberInputControl.NumberInput
    Friend WithEvents _numBranchCommission As NumberInputControl.NumberInput
    Friend WithEvents _chkDistributorAdmin As CheckBox
    Friend WithEvents _lblInfo15 As Label
    Friend WithEvents _numLeadCallDeduction As NumberInputControl.NumberInput
    Friend WithEvents _btnAction38 As Button
    Friend WithEvents _lblInfo13 As Label
    Friend WithEvents _txtField03 As TextBox
    Friend WithEvents _btnViewAdminHistory As Button
    Friend WithEvents _btnViewAllSettings As Button
    Friend WithEvents _txtChargePassword As TextBox
    Friend WithEvents _btnAction36 As Button
    Friend WithEvents _btnSaveChargePassword As Button
    Friend WithEvents _txtGroupSharingName As TextBox
    Friend WithEvents _lblInfo17 As Label
    Friend WithEvents _numVirtualMinKeepBalance As NumberInputControl.NumberInput
    Friend WithEvents _lblInfo16 As Label
    Friend WithEvents _btnAction40 As Button
    Friend WithEvents _chkUserPermissionSetting As CheckBox
    Friend WithEvents _btnSaveUserPermission As Button
    Friend WithEvents _txtUserPermission As TextBox
    Friend WithEvents _lblInfo18 As Label
    Friend WithEvents _numDealerSubsidy As NumberInputControl.NumberInput
    Friend WithEvents _lblInfo20 As Label
    Friend WithEvents _btnAction42 As Button
    Friend WithEvents _btnSaveSubsidy As Button
    Friend WithEvents _numDealerScreenLock As NumberInputControl.NumberInput
    Friend WithEvents _btnAction44 As Button
    Friend WithEvents _btnAction45 As Button
    Friend WithEvents _cmbWalletPartner As ComboBox
    Friend WithEvents _btnAction46 As Button
    Friend WithEvents _btnAction47 As Button
    Friend WithEvents _lblInfo25 As Label
    Friend WithEvents _numDealerCommission As NumberInputControl.NumberInput
    Friend WithEvents _cmbDealerSetting As ComboBox
    Friend WithEvents _btnAction50 As Button
End Class
End Namespace
