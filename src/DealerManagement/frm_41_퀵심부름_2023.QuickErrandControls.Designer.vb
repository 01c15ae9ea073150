Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents SmallCargoButton As Button
    Friend WithEvents FreeCompetitionButton As Button
    Friend WithEvents MediumCargoButton As Button
    Friend WithEvents PersonInChargeButton As Button
    Friend WithEvents CombinedLoadButton As Button
    Friend WithEvents SameDayDispatchButton As Button
    Friend WithEvents HandCargoButton As Button
    Friend WithEvents PickupBusinessNameButton As Button
    Friend WithEvents OneWayButton As Button
    Friend WithEvents DesignatedDispatchButton As Button
    Friend WithEvents LargeCargoButton As Button
    Friend WithEvents RecipientButton As Button
    Friend WithEvents RoundTripButton As Button
    Friend WithEvents DirectDispatchButton As Button
    Friend WithEvents CargoDeliveryButton As Button
    Friend WithEvents ContractVehicleButton As Button
    Friend WithEvents ViaButton As Button
    Friend WithEvents CircuitDeliveryButton As Button
    Friend WithEvents PhoneCallButton As Button
    Friend WithEvents PickupPhoneButton As Button
    Friend WithEvents QuickErrandButton21 As Button
    Friend WithEvents QuickErrandButton22 As Button
    Friend WithEvents QuickErrandButton23 As Button
    Friend WithEvents QuickErrandButton24 As Button
    Friend WithEvents QuickErrandGrid01 As DataGridView
    Friend WithEvents QuickErrandGrid02 As DataGridView
    Friend WithEvents QuickErrandPanel01 As Panel
    Friend WithEvents QuickErrandPanel02 As Panel
    Friend WithEvents QuickErrandOption01 As RadioButton
    Friend WithEvents QuickErrandOption02 As RadioButton
    Friend WithEvents QuickErrandOption03 As RadioButton
    Friend WithEvents QuickErrandOption04 As RadioButton
    Friend WithEvents QuickErrandBrowser As WebBrowser
    Friend WithEvents QuickErrandOption05 As RadioButton
    Friend WithEvents QuickErrandOption06 As RadioButton
    Friend WithEvents QuickErrandOption07 As RadioButton
    Friend WithEvents QuickErrandOption08 As RadioButton
    Friend WithEvents QuickErrandPanel03 As Panel
    Friend WithEvents QuickErrandButton25 As Button
End Class
End Namespace
