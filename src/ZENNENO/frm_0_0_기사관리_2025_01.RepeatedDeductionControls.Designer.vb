Namespace ZENNENO
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents noticeCountLabel As TLabel
    Friend WithEvents usageStatusLabel As Label
    Friend WithEvents queryItemComboBox As ComboBox
    Friend WithEvents searchTextBox As TextBox
    Friend WithEvents searchButton As Button
    Friend WithEvents infoLabel21 As Label
    Friend WithEvents infoLabel19 As Label
    Friend WithEvents callDisplayDelayLabel As Label
    Friend WithEvents selectAllDriversButton As Button
    Friend WithEvents agencyComboBox As ComboBox
    Friend WithEvents shortDelayShareInput As NumberInputControl.NumberInput
    Friend WithEvents driverGroupComboBox As ComboBox
    Friend WithEvents infoLabel47 As Label
    Friend WithEvents infoPanel2 As Panel
    Friend WithEvents infoLabel16 As Label
    Friend WithEvents advanceBalanceLabel As Label
    Friend WithEvents contractAmountTextBox As TextBox
    Friend WithEvents dailyDeductionTextBox As TextBoxHint
    Friend WithEvents infoLabel15 As Label
    Friend WithEvents infoLabel14 As Label
    Friend WithEvents balanceDisplayLabel As Label
    Friend WithEvents nonManagedCallDeductionTextBox As TextBox
    Friend WithEvents quickErrandDeductionTextBox As TextBox
    Friend WithEvents chargeBalanceLabel As Label
    Friend WithEvents ton6Button As Button
    Friend WithEvents penaltyComboBox As ComboBox
    Friend WithEvents infoLabel13 As Label
    Friend WithEvents callCountComboBox As ComboBox
    Friend WithEvents refuseStoreButton As Button
    Friend WithEvents penaltyButton As Button
    Friend WithEvents infoLabel12 As Label
    Friend WithEvents unitLabel2 As Label
    Friend WithEvents unitLabel1 As Label
    Friend WithEvents agencyDeductionTypeComboBox As ComboBox
    Friend WithEvents nonManagedDeductionComboBox As ComboBox
    Friend WithEvents teamComboBox As ComboBox
End Class
End Namespace
