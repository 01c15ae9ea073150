Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderLabel4 As System.Windows.Forms.Label
    Friend WithEvents DealerLabel3 As System.Windows.Forms.Label
    Friend WithEvents AmountInput6 As NumberInputControl.NumberInput
    Friend WithEvents ActiveCheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents InactiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ApprovedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DetailPanel3 As System.Windows.Forms.Panel
    Friend WithEvents SaveButton6 As System.Windows.Forms.Button
    Friend WithEvents NoteLabel7 As System.Windows.Forms.Label
    Friend WithEvents EnabledCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents VisibleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DealerComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents CountLabel7 As System.Windows.Forms.Label
    Friend WithEvents ListPanel2 As System.Windows.Forms.Panel
    Friend WithEvents CancelButton12 As System.Windows.Forms.Button
    Friend WithEvents RememberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrintCheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ExportCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TaxCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ReturnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ContractCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShippingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ReportCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TotalLabel12 As System.Windows.Forms.Label
    Friend WithEvents EditButton2 As System.Windows.Forms.Button
    Friend WithEvents SearchButton8 As System.Windows.Forms.Button
    Friend WithEvents PrintButton6 As System.Windows.Forms.Button
    Friend WithEvents RefreshButton3 As System.Windows.Forms.Button
    Friend WithEvents FooterPanel6 As System.Windows.Forms.Panel
End Class
End Namespace
