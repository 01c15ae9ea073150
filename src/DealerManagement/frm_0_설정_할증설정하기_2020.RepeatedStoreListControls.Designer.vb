Namespace DealerManagement
Partial Class frm_0_설정_할증설정하기_2020
    Inherits System.Windows.Forms.Form

    Friend WithEvents _captionLabel46 As Label
    Friend WithEvents _dailySurcharge3EndHour As NumericUpDown
    Friend WithEvents _captionLabel29 As Label
    Friend WithEvents _selectAllStoresButton As Button
    Friend WithEvents _storeNameGrid As DataGridView
    Friend WithEvents _agencyDefaultCheck As CheckBox
    Friend WithEvents _captionLabel35 As Label
    Friend WithEvents _timeSurchargeCheck As CheckBox
    Friend WithEvents _selectAllSurchargePanel As Panel
    Friend WithEvents _saveAgencyDefaultButton As Button
    Friend WithEvents _agencyDefaultGrid As DataGridView
    Friend WithEvents _captionLabel62 As Label
    Friend WithEvents _captionLabel61 As Label
    Friend WithEvents _captionLabel60 As Label
    Friend WithEvents _captionLabel59 As Label
    Friend WithEvents _captionLabel58 As Label
    Friend WithEvents _captionLabel57 As Label
    Friend WithEvents _sundayLabel As Label
    Friend WithEvents _captionLabel63 As Label
    Friend WithEvents _panelTwo As Panel
    Friend WithEvents _instantStartMinute As NumericUpDown
    Friend WithEvents _storeListGrid As DataGridView
    Friend WithEvents _statusLabel As Label
    Friend WithEvents _captionLabel55 As Label
    Friend WithEvents _rainSurchargeCheck As CheckBox
    Friend WithEvents _captionLabel54 As Label
    Friend WithEvents _instantEndMinute As NumericUpDown
    Friend WithEvents _captionLabel56 As Label
    Friend WithEvents _captionLabel53 As Label
    Friend WithEvents _instantEndHour As NumericUpDown
    Friend WithEvents _instantStartHour As NumericUpDown
    Friend WithEvents _instantSurchargePanel As Panel
    Friend WithEvents _rainSurchargeAmount As NumberInputControl.NumberInput
    Friend WithEvents _captionLabel3 As Label
    Friend WithEvents _captionLabel2 As Label
    Friend WithEvents _descriptionLabel As Label
    Friend WithEvents _surchargePercentInput As NumberInputControl.NumberInput
End Class
End Namespace
