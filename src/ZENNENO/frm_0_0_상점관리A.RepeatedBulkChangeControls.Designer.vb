Namespace ZENNENO
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents kcpPriorityCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents kiccPriorityPaymentCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents label33 As System.Windows.Forms.Label
    Friend WithEvents virtualAccountVendorLabel As System.Windows.Forms.Label
    Friend WithEvents kisPaymentInfoButton As System.Windows.Forms.Button
    Friend WithEvents label43 As System.Windows.Forms.Label
    Friend WithEvents kisCatIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents kisPaymentIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents kisApplicationLabel As System.Windows.Forms.Label
    Friend WithEvents representativeResidentNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents representativeNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents residentNumberLabel As System.Windows.Forms.Label
    Friend WithEvents label48 As System.Windows.Forms.Label
    Friend WithEvents businessResidentNumberFrontTextBox As System.Windows.Forms.TextBox
    Friend WithEvents label49 As System.Windows.Forms.Label
    Friend WithEvents label51 As System.Windows.Forms.Label
    Friend WithEvents businessOwnerNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents bulkChangeTab As System.Windows.Forms.TabPage
    Friend WithEvents changeCancelButton As System.Windows.Forms.Button
    Friend WithEvents bulkChangeSelectedButton As System.Windows.Forms.Button
    Friend WithEvents label52 As System.Windows.Forms.Label
    Friend WithEvents label53 As System.Windows.Forms.Label
    Friend WithEvents driverAssignCallCancelCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents mapAreaStoreViewCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents paymentDriverAutoChargeIndividualCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents storeNaviFeeUsageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents expenseEvidenceAltCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents callPaymentAmountRequiredCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents prepaymentAmountRequiredCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents customerPhoneRequiredCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents driverPaymentLabel As System.Windows.Forms.Label
    Friend WithEvents mapSettingLabel As System.Windows.Forms.Label
    Friend WithEvents naviFeePlanLabel As System.Windows.Forms.Label
    Friend WithEvents expenseEvidenceLabel As System.Windows.Forms.Label
    Friend WithEvents callPaymentLabel As System.Windows.Forms.Label
End Class
End Namespace
