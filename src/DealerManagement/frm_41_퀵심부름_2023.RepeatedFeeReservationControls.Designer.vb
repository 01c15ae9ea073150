Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents EditContentButton As System.Windows.Forms.Button
    Friend WithEvents CancelCallButton As System.Windows.Forms.Button
    Friend WithEvents Caption45 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents DeliveryFeeInput As NumberInputControl.NumberInput
    Friend WithEvents Caption44 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents OtherSurchargeInput As NumberInputControl.NumberInput
    Friend WithEvents Caption47 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents WaitingSurchargeInput As NumberInputControl.NumberInput
    Friend WithEvents Caption46 As System.Windows.Forms.Label
    Friend WithEvents Caption43 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Caption42 As System.Windows.Forms.Label
    Friend WithEvents Caption48 As System.Windows.Forms.Label
    Friend WithEvents Caption41 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents DistanceSurchargeInput As NumberInputControl.NumberInput
    Friend WithEvents OrderAmountCaption As System.Windows.Forms.Label
    Friend WithEvents ReservationTimePanel As System.Windows.Forms.Panel
    Friend WithEvents ReservationDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ReservationHourUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ReservationTimeSeparator As System.Windows.Forms.Label
    Friend WithEvents ReservationMinuteUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents CommissionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ReservationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PaymentCardButton As System.Windows.Forms.Button
    Friend WithEvents ResetEntryButton As System.Windows.Forms.Button
    Friend WithEvents VehicleLaboButton As System.Windows.Forms.Button
    Friend WithEvents RouteViaButton As System.Windows.Forms.Button
    Friend WithEvents PaymentCollectButton As System.Windows.Forms.Button
    Friend WithEvents BoxSmallButton As System.Windows.Forms.Button
End Class
End Namespace
