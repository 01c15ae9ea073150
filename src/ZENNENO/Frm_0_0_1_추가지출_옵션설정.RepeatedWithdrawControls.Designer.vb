Namespace ZENNENO
Partial Class Frm_0_0_1_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTitle46 As System.Windows.Forms.Label
    Friend WithEvents numWithdrawMax As NumberInputControl.NumberInput
    Friend WithEvents lblTitle47 As System.Windows.Forms.Label
    Friend WithEvents lblTitle48 As System.Windows.Forms.Label
    Friend WithEvents lblTitle49 As System.Windows.Forms.Label
    Friend WithEvents panelWithdrawOptions As System.Windows.Forms.Panel
    Friend WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents btnWithdrawTargetSearch As System.Windows.Forms.Button
    Friend WithEvents panelShopMonthly As System.Windows.Forms.Panel
    Friend WithEvents lblTitle30 As System.Windows.Forms.Label
    Friend WithEvents lblTitle50 As System.Windows.Forms.Label
    Friend WithEvents cmbMonthlyDeductDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblTitle90 As System.Windows.Forms.Label
    Friend WithEvents lblTitle62 As System.Windows.Forms.Label
    Friend WithEvents lblTitle89 As System.Windows.Forms.Label
    Friend WithEvents cmbWithdrawAgency As System.Windows.Forms.ComboBox
    Friend WithEvents cmbWithdrawTarget As System.Windows.Forms.ComboBox
    Friend WithEvents chkSuspended As System.Windows.Forms.CheckBox
    Friend WithEvents btnCalcDays As System.Windows.Forms.Button
    Friend WithEvents numCalcDays As NumberInputControl.NumberInput
    Friend WithEvents numWithdrawAmount As NumberInputControl.NumberInput
    Friend WithEvents mskWithdrawStart As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskWithdrawEnd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblTitle56 As System.Windows.Forms.Label
    Friend WithEvents txtWithdrawDesc As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle57 As System.Windows.Forms.Label
    Friend WithEvents lblTitle59 As System.Windows.Forms.Label
    Friend WithEvents lblTitle80 As System.Windows.Forms.Label
    Friend WithEvents lblTitle73 As System.Windows.Forms.Label
    Friend WithEvents gridSettingsView As System.Windows.Forms.DataGridView
    Friend WithEvents panelSearch As System.Windows.Forms.Panel
    Friend WithEvents mskSearchDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblTitle4 As System.Windows.Forms.Label
    Friend WithEvents txtSearchShopInput As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle2 As System.Windows.Forms.Label
    Friend WithEvents cmbSearchAgency As System.Windows.Forms.ComboBox
End Class
End Namespace
