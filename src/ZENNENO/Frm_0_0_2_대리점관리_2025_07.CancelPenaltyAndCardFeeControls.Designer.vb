Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Friend WithEvents numAssignCancelPenaltyStartCount As NumberInputControl.NumberInput
    Friend WithEvents lblInfo99 As System.Windows.Forms.Label
    Friend WithEvents lblInfo98 As System.Windows.Forms.Label
    Friend WithEvents lblInfo53 As System.Windows.Forms.Label
    Friend WithEvents lblInfo62 As System.Windows.Forms.Label
    Friend WithEvents lblInfo100 As System.Windows.Forms.Label
    Friend WithEvents lblInfo60 As System.Windows.Forms.Label
    Friend WithEvents btnSaveAssignPenalty As System.Windows.Forms.Button
    Friend WithEvents lblInfo21 As System.Windows.Forms.Label
    Friend WithEvents lblInfo22 As System.Windows.Forms.Label
    Friend WithEvents numAssignCancelPenaltyAmount As NumberInputControl.NumberInput
    Friend WithEvents numAssignCancelPenaltyStartSecond As NumberInputControl.NumberInput
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents numAssignCancelPenaltyDelaySecond As NumberInputControl.NumberInput
    Friend WithEvents cmbAssignCancelPenaltyDelayMethod As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfo44 As System.Windows.Forms.Label
    Friend WithEvents numAssignCancelPenaltyStartCumulative As NumberInputControl.NumberInput
    Friend WithEvents pnlPanel19 As System.Windows.Forms.Panel
    Friend WithEvents lblInfo106 As System.Windows.Forms.Label
    Friend WithEvents numInputValue As NumberInputControl.NumberInput
    Friend WithEvents lblInfo109 As System.Windows.Forms.Label
    Friend WithEvents pnlPanel8 As System.Windows.Forms.Panel
    Friend WithEvents lblInfo23 As System.Windows.Forms.Label
    Friend WithEvents cmbCardChargeMethod As System.Windows.Forms.ComboBox
    Friend WithEvents btnSaveModification As System.Windows.Forms.Button
    Friend WithEvents pnlPanel10 As System.Windows.Forms.Panel
    Friend WithEvents cmbDealerBaseCardChargeFee As System.Windows.Forms.ComboBox
    Friend WithEvents btnAction56 As System.Windows.Forms.Button
    Friend WithEvents lblInfo35 As System.Windows.Forms.Label
    Friend WithEvents btnDealerB2 As System.Windows.Forms.Button
    Friend WithEvents btnDealerB1 As System.Windows.Forms.Button
    Friend WithEvents btnSaveCardFee As System.Windows.Forms.Button
    Friend WithEvents lblInfo40 As System.Windows.Forms.Label
    Friend WithEvents lblInfo39 As System.Windows.Forms.Label
    Friend WithEvents pnlPanel13 As System.Windows.Forms.Panel
    Friend WithEvents numTaxInput As NumberInputControl.NumberInput
    Friend WithEvents pnlPanel12 As System.Windows.Forms.Panel
    Friend WithEvents numDepositFeeB1 As NumberInputControl.NumberInput
End Class
End Namespace
