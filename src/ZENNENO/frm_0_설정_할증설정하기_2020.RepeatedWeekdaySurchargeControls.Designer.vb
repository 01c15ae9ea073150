Namespace ZENNENO
Partial Class frm_0_설정_할증설정하기_2020
    Inherits System.Windows.Forms.Form

    Friend WithEvents _captionLabel24 As System.Windows.Forms.Label
    Friend WithEvents _mondayEndMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents _captionLabel39 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel20 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel28 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel23 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel16 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel38 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel19 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel26 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel22 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel15 As System.Windows.Forms.Label
    Friend WithEvents _fridayStartMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents _captionLabel18 As System.Windows.Forms.Label
    Friend WithEvents _thursdayStartMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents _wednesdayStartMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents _captionLabel14 As System.Windows.Forms.Label
    Friend WithEvents _tuesdayStartMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents _mondayStartMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents _saturdaySurchargeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _saturdayStartHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents _saturdaySurchargeAmount As NumberInputControl.NumberInput
    Friend WithEvents _saturdayEndHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents _captionLabel45 As System.Windows.Forms.Label
    Friend WithEvents _saturdayEndMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents _captionLabel44 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel43 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel42 As System.Windows.Forms.Label
    Friend WithEvents _saturdayStartMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents _captionLabel52 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel51 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel50 As System.Windows.Forms.Label
    Friend WithEvents _dailySurcharge3Amount As NumberInputControl.NumberInput
    Friend WithEvents _dailySurcharge3StartHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents _dailySurcharge3StartMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents _captionLabel49 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel48 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel47 As System.Windows.Forms.Label
    Friend WithEvents _dailySurcharge3EndMinute As System.Windows.Forms.NumericUpDown
End Class
End Namespace
