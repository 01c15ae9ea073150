Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Friend WithEvents _btnCategory As Button
    Friend WithEvents _cmbServerType As ComboBox
    Friend WithEvents _btnArsRegion As Button
    Friend WithEvents _btnContractMethod As Button
    Friend WithEvents _cmbContractMethod As ComboBox
    Friend WithEvents _btnMonthlyFee As Button
    Friend WithEvents _mskContractEndDate As MaskedTextBox
    Friend WithEvents _mskRegistrationDate As MaskedTextBox
    Friend WithEvents _btnAction06 As Button
    Friend WithEvents _btnDealerCharge As Button
    Friend WithEvents _cmbQueryItem As ComboBox
    Friend WithEvents _btnExit As Button
    Friend WithEvents _btnDelete As Button
    Friend WithEvents _btnSaveChanges As Button
    Friend WithEvents _btnAction19 As Button
    Friend WithEvents _btnNew As Button
    Friend WithEvents _lblInfo19 As Label
    Friend WithEvents _lblInfo24 As Label
    Friend WithEvents _pnlTop As Panel
    Friend WithEvents _lblInfo01 As Label
    Friend WithEvents _lblInfo03 As Label
    Friend WithEvents _lblInfo02 As Label
    Friend WithEvents _txtCenterName As TextBox
    Friend WithEvents _pnlPanel2 As Panel
    Friend WithEvents _btnAction18 As Button
    Friend WithEvents _txtSurchargeFlag As TextBox
    Friend WithEvents _btnAction17 As Button
    Friend WithEvents _btnAction02 As Button
    Friend WithEvents _txtAgencyName As TextBox
    Friend WithEvents _btnAction23 As Button
    Friend WithEvents _btnAction22 As Button
End Class
End Namespace
