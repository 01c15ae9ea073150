Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents BoxSmallButton As System.Windows.Forms.Button
    Friend WithEvents VehicleDamasButton As System.Windows.Forms.Button
    Friend WithEvents DeliveryOptionButton1 As System.Windows.Forms.Button
    Friend WithEvents PaymentOptionButton As System.Windows.Forms.Button
    Friend WithEvents ItemTypeButton As System.Windows.Forms.Button
    Friend WithEvents VehicleAutoButton As System.Windows.Forms.Button
    Friend WithEvents DeliveryExternalButton As System.Windows.Forms.Button
    Friend WithEvents PaymentCreditButton As System.Windows.Forms.Button
    Friend WithEvents WeightUnder1kgButton As System.Windows.Forms.Button
    Friend WithEvents VehicleExpressButton As System.Windows.Forms.Button
    Friend WithEvents DeliveryOptionButton2 As System.Windows.Forms.Button
    Friend WithEvents PaymentCashButton As System.Windows.Forms.Button
    Friend WithEvents DocumentButton As System.Windows.Forms.Button
    Friend WithEvents Vehicle1TonButton As System.Windows.Forms.Button
    Friend WithEvents DeliveryOneWayButton As System.Windows.Forms.Button
    Friend WithEvents NewInputButton As System.Windows.Forms.Button
    Friend WithEvents SameNameAsPickupButton As System.Windows.Forms.Button
    Friend WithEvents AddCustomerButton As System.Windows.Forms.Button
    Friend WithEvents CustomerInfoPanel As System.Windows.Forms.Panel
    Friend WithEvents Caption1 As System.Windows.Forms.Label
    Friend WithEvents CustomerNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CustomerAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CustomerMobileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Caption4 As System.Windows.Forms.Label
    Friend WithEvents Caption9 As System.Windows.Forms.Label
    Friend WithEvents CustomerSearchButton As System.Windows.Forms.Button
    Friend WithEvents Caption12 As System.Windows.Forms.Label
    Friend WithEvents RequestNotesBox As System.Windows.Forms.RichTextBox
    Friend WithEvents PickupExistingCustomerSearchButton As System.Windows.Forms.Button
    Friend WithEvents DropoffExistingCustomerSearchButton As System.Windows.Forms.Button
    Friend WithEvents DropoffMapSearchButton As System.Windows.Forms.Button

End Class
End Namespace
