Namespace DealerManagement
Partial Class frm_0_설정_할증설정하기_2020
    Inherits System.Windows.Forms.Form

    Friend WithEvents _imageList As ImageList
    Friend WithEvents _currentModeLabel As Label
    Friend WithEvents _timeSurchargePanel As Panel
    Friend WithEvents _saveSettingsButton As Button
    Friend WithEvents _sundayStartHour As NumericUpDown
    Friend WithEvents _sundayStartMinute As NumericUpDown
    Friend WithEvents _captionLabel31 As Label
    Friend WithEvents _captionLabel32 As Label
    Friend WithEvents _sundayEndMinute As NumericUpDown
    Friend WithEvents _captionLabel33 As Label
    Friend WithEvents _sundayEndHour As NumericUpDown
    Friend WithEvents _instantSurchargeAmount As NumberInputControl.NumberInput
    Friend WithEvents _captionLabel27 As Label
    Friend WithEvents _exitStoreSettingsButton As Button
    Friend WithEvents _weekendSurchargePanel As Panel
    Friend WithEvents _captionLabel34 As Label
    Friend WithEvents _sundaySurchargeCheck As CheckBox
    Friend WithEvents _captionLabel36 As Label
    Friend WithEvents _storeOriginalGrid As DataGridView
    Friend WithEvents _storeSearchBox As TextBoxHint
    Friend WithEvents _discountSurchargePanel As Panel
    Friend WithEvents _panelOne As Panel
    Friend WithEvents _instantSurchargeCheck As CheckBox
    Friend WithEvents _captionLabel5 As Label
    Friend WithEvents _dailySurcharge2Amount As NumberInputControl.NumberInput
    Friend WithEvents _dailySurcharge1Amount As NumberInputControl.NumberInput
    Friend WithEvents _sundaySurchargeAmount As NumberInputControl.NumberInput
    Friend WithEvents _dailySurcharge2StartHour As NumericUpDown
    Friend WithEvents _dailySurcharge2StartMinute As NumericUpDown
    Friend WithEvents _dailySurcharge1StartHour As NumericUpDown
    Friend WithEvents _dailySurcharge1StartMinute As NumericUpDown
    Friend WithEvents _captionLabel13 As Label
    Friend WithEvents _captionLabel9 As Label
    Friend WithEvents _captionLabel12 As Label
    Friend WithEvents _captionLabel8 As Label
    Friend WithEvents _captionLabel11 As Label
    Friend WithEvents _captionLabel4 As Label
End Class
End Namespace
