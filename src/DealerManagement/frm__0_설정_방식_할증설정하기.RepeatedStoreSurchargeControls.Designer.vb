Namespace DealerManagement
Partial Class frm__0_설정_방식_할증설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents _saveStoreSettingsButton As System.Windows.Forms.Button
    Friend WithEvents _contentPanel As System.Windows.Forms.Panel
    Friend WithEvents _sixteenthLabel As System.Windows.Forms.Label
    Friend WithEvents _storeNameGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _eighteenthLabel As System.Windows.Forms.Label
    Friend WithEvents _seventeenthLabel As System.Windows.Forms.Label
    Friend WithEvents _weekendSurchargeAmountInput As NumberInputControl.NumberInput
    Friend WithEvents _instantSurchargeAmountInput As NumberInputControl.NumberInput
    Friend WithEvents _timeSurchargeAmountInput As NumberInputControl.NumberInput
    Friend WithEvents _instantSurchargePanel As System.Windows.Forms.Panel
    Friend WithEvents _fifteenthLabel As System.Windows.Forms.Label
    Friend WithEvents _instantSurchargeApplyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _weekendSurchargePanel As System.Windows.Forms.Panel
    Friend WithEvents _eighthLabel As System.Windows.Forms.Label
    Friend WithEvents _weekendSurchargeApplyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _secondPanel As System.Windows.Forms.Panel
    Friend WithEvents _timeSurchargeTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _thirdPanel As System.Windows.Forms.Panel
    Friend WithEvents _instantSurchargeTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _twentiethLabel As System.Windows.Forms.Label
    Friend WithEvents _timeWeekendCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _instantWeekendCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _timeInstantCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _twentyThirdLabel As System.Windows.Forms.Label
    Friend WithEvents _twentySecondLabel As System.Windows.Forms.Label
    Friend WithEvents _twentyFirstLabel As System.Windows.Forms.Label
    Friend WithEvents _currentMethodLabel As System.Windows.Forms.Label
    Friend WithEvents _thirdButton As System.Windows.Forms.Button
    Friend WithEvents _fourthPanel As System.Windows.Forms.Panel
    Friend WithEvents _saveTimeButton As System.Windows.Forms.Button
    Friend WithEvents _changeTimeButton As System.Windows.Forms.Button
    Friend WithEvents _instantSurchargeHost As System.Windows.Forms.Panel
End Class
End Namespace
