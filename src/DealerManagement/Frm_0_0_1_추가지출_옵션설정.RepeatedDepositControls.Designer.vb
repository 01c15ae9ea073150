Namespace DealerManagement
Partial Class Frm_0_0_1_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnGenerateReport As System.Windows.Forms.Button
    Friend WithEvents lblTitle13 As System.Windows.Forms.Label
    Friend WithEvents gridShopList As System.Windows.Forms.DataGridView
    Friend WithEvents gridDriverList As System.Windows.Forms.DataGridView
    Friend WithEvents lblTitle41 As System.Windows.Forms.Label
    Friend WithEvents gridRegionBranchList As System.Windows.Forms.DataGridView
    Friend WithEvents gridBranchList As System.Windows.Forms.DataGridView
    Friend WithEvents gridAgencyList As System.Windows.Forms.DataGridView
    Friend WithEvents gridSearchList As System.Windows.Forms.DataGridView
    Friend WithEvents colSearchType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnReviewAgency As System.Windows.Forms.Button
    Friend WithEvents lblTitle29 As System.Windows.Forms.Label
    Friend WithEvents chkAddPercent As System.Windows.Forms.CheckBox
    Friend WithEvents btnRegisterDeleteAgency As System.Windows.Forms.Button
    Friend WithEvents panelDepositSettings As System.Windows.Forms.Panel
    Friend WithEvents btnDepositTargetSearch As System.Windows.Forms.Button
    Friend WithEvents lblTitle93 As System.Windows.Forms.Label
    Friend WithEvents lblTitle92 As System.Windows.Forms.Label
    Friend WithEvents cmbDepositTarget As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDepositAgency As System.Windows.Forms.ComboBox
    Friend WithEvents btnSaveAgencyChanges As System.Windows.Forms.Button
    Friend WithEvents btnNewAgency As System.Windows.Forms.Button
    Friend WithEvents panelWithdrawAmount As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionView As System.Windows.Forms.Label
    Friend WithEvents lblItem As System.Windows.Forms.Label
    Friend WithEvents numServiceFee As NumberInputControl.NumberInput
    Friend WithEvents panelManualSettle As System.Windows.Forms.Panel
    Friend WithEvents btnManualSettle As System.Windows.Forms.Button
    Friend WithEvents panelDepositExpected As System.Windows.Forms.Panel
    Friend WithEvents lblTitle43 As System.Windows.Forms.Label
    Friend WithEvents numDepositExpected As NumberInputControl.NumberInput
    Friend WithEvents panelWithdrawAccum As System.Windows.Forms.Panel
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents numWithdrawAccum As NumberInputControl.NumberInput
    Friend WithEvents panelWithdrawMax As System.Windows.Forms.Panel
    Friend WithEvents lblTitle46 As System.Windows.Forms.Label

End Class
End Namespace
