Namespace ZENNENO
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents InfoLabel01 As Label
    Friend WithEvents InfoLabel02 As Label
    Friend WithEvents InfoLabel03 As Label
    Friend WithEvents InfoLabel04 As Label
    Friend WithEvents UsedImageLabel As Label
    Friend WithEvents StoppedImageLabel As Label
    Friend WithEvents UnusedImageLabel As Label
    Friend WithEvents SuspendUseLabel As Label
    Friend WithEvents DriverAssignCallCancelLabel As Label
    Friend WithEvents PrepaymentAmountRequiredLabel As Label
    Friend WithEvents ProgramSumDisplayLabel As Label
    Friend WithEvents PackingDoneLabel As Label
    Friend WithEvents SurchargeAreaStoreViewLabel As Label
    Friend WithEvents AssignWaitSwitchLabel As Label
    Friend WithEvents CashPaymentAutoChargeLabel As Label
    Friend WithEvents CallPaymentAmountRequiredLabel As Label
    Friend WithEvents TimeChangeLabel As Label
    Friend WithEvents DestinationChangeLabel As Label
    Friend WithEvents NoCoordinateDestinationCallLabel As Label
    Friend WithEvents CustomerPhoneRequiredLabel As Label
    Friend WithEvents InfoLabel21 As Label
    Friend WithEvents InfoLabel22 As Label
    Friend WithEvents StoreExcelButton As Button
    Friend WithEvents StoreNewButton As Button
    Friend WithEvents StoreDeleteButton As Button
    Friend WithEvents StoreSaveButton As Button
    Friend WithEvents DistanceFareOptionInput As NumberInputControl.NumberInput
    Friend WithEvents InfoLabel24 As Label
    Friend WithEvents BatchDistanceFareOptionInput As NumberInputControl.NumberInput
    Friend WithEvents DistanceFareOptionLabel As Label
    Friend WithEvents AgencySelectPanel As Panel
    Friend WithEvents BranchSelectPanel As Panel
    Friend WithEvents ActionButton05 As Button
End Class
End Namespace
