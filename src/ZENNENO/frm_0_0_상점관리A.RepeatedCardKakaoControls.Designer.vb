Namespace ZENNENO
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents customerNameLabel As System.Windows.Forms.Label
    Friend WithEvents storeLabel10 As System.Windows.Forms.Label
    Friend WithEvents storeLabel35 As System.Windows.Forms.Label
    Friend WithEvents storeLabel11 As System.Windows.Forms.Label
    Friend WithEvents storeLabel14 As System.Windows.Forms.Label
    Friend WithEvents storeLabel9 As System.Windows.Forms.Label
    Friend WithEvents storeLabel16 As System.Windows.Forms.Label
    Friend WithEvents storeLabel15 As System.Windows.Forms.Label
    Friend WithEvents storeLabel12 As System.Windows.Forms.Label
    Friend WithEvents registrationDateMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents storeCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents memoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents additionalInfoLabel As System.Windows.Forms.Label
    Friend WithEvents cardInfoLabel As System.Windows.Forms.Label
    Friend WithEvents cardInfoPanel As System.Windows.Forms.Panel
    Friend WithEvents kcpIcCardRegistrationButton As System.Windows.Forms.Button
    Friend WithEvents kakaoOrderUsagePanel As System.Windows.Forms.Panel
    Friend WithEvents kakaoUniqueCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents kakaoLinkCodeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents kakaoLinkCodeLabel As System.Windows.Forms.Label
    Friend WithEvents deliveryFeeEvidenceButton As System.Windows.Forms.Button
    Friend WithEvents addButton As System.Windows.Forms.Button
    Friend WithEvents cardEndDateMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents vanCompanyTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents cardEndLabel As System.Windows.Forms.Label
    Friend WithEvents discountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents kcpPaymentInfoButton As System.Windows.Forms.Button
    Friend WithEvents kcpCatPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cardRegisteredOnlyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents vanSelectionLabel As System.Windows.Forms.Label
    Friend WithEvents businessNumberLabel As System.Windows.Forms.Label
    Friend WithEvents kcpApplicationLabel As System.Windows.Forms.Label
    Friend WithEvents memo2Label As System.Windows.Forms.Label
    Friend WithEvents storeAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents kcpCatIdTextBox As System.Windows.Forms.TextBox
End Class
End Namespace
