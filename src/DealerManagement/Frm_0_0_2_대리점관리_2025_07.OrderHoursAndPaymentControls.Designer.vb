Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnAction21 As Button
    Friend WithEvents btnAction20 As Button
    Friend WithEvents txtAgencyMonthlyFee As TextBox
    Friend WithEvents txtAgencyBaseFee As TextBox
    Friend WithEvents lblMinute2 As Label
    Friend WithEvents lblMinute1 As Label
    Friend WithEvents nudOrderEndMinute As NumericUpDown
    Friend WithEvents nudOrderStartMinute As NumericUpDown
    Friend WithEvents nudOrderStartHour As NumericUpDown
    Friend WithEvents nudOrderEndHour As NumericUpDown
    Friend WithEvents lblHour2 As Label
    Friend WithEvents lblHour1 As Label
    Friend WithEvents cmbAgencyCardPayment As ComboBox
    Friend WithEvents lblInfo04 As Label
    Friend WithEvents cmbAgencyDistrict As ComboBox
    Friend WithEvents cmbAgencyCity As ComboBox
    Friend WithEvents pnlPanel3 As Panel
    Friend WithEvents numAssessedAmount1 As NumberInputControl.NumberInput
    Friend WithEvents txtLotNumber As TextBox
    Friend WithEvents numAssessedBalance As NumberInputControl.NumberInput
    Friend WithEvents btnVirtualAccountRegister As Button
    Friend WithEvents txtVirtualAccountCode As TextBox
    Friend WithEvents btnAccountCheck As Button
    Friend WithEvents chkKcpUsage As CheckBox
    Friend WithEvents cmbSurchargeMethod As ComboBox
    Friend WithEvents btnAction25 As Button
    Friend WithEvents chkAdvanceChargePasswordUse As CheckBox
    Friend WithEvents btnAction26 As Button
    Friend WithEvents txtAdvanceChargePassword As TextBox
    Friend WithEvents chkDepositAccountUsage As CheckBox
    Friend WithEvents chkDealerVirtualAccountUsage As CheckBox
    Friend WithEvents btnMapLocation As Button
    Friend WithEvents lblLongitude As Label
    Friend WithEvents lblLatitude As Label
    Friend WithEvents lblInfo06 As Label
    Friend WithEvents chkKiccUsage As CheckBox
End Class
End Namespace
