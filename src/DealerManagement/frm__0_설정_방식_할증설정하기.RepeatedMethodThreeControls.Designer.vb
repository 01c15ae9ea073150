Namespace DealerManagement
Partial Class frm__0_설정_방식_할증설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents _timeSurchargeHost As System.Windows.Forms.Panel
    Friend WithEvents _storeListGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _selectAllButton As System.Windows.Forms.Button
    Friend WithEvents _selectAllTimeSurchargeButton As System.Windows.Forms.Button
    Friend WithEvents _instantSurchargeStoreGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _instantSurchargeSelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _instantSurchargeStoreNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _timeSurchargeStoreGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _timeSurchargeSelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _timeSurchargeStoreNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _twentyFourthLabel As System.Windows.Forms.Label
    Friend WithEvents _weekendSurchargeAgencyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _weekendSurchargeAgencyAmountInput As NumberInputControl.NumberInput
    Friend WithEvents _fifthPanel As System.Windows.Forms.Panel
    Friend WithEvents _combinedSurchargeTab As System.Windows.Forms.TabPage
    Friend WithEvents _timeSurchargePanel As System.Windows.Forms.Panel
    Friend WithEvents _saveTimeMethodThreeButton As System.Windows.Forms.Button
    Friend WithEvents _changeTimeAButton As System.Windows.Forms.Button
    Friend WithEvents _timeSurchargeActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _storeTimeStartHourMethodThreeInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents _storeTimeStartMinuteMethodThreeInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents _thirtyFirstLabel As System.Windows.Forms.Label
    Friend WithEvents _thirtySecondLabel As System.Windows.Forms.Label
    Friend WithEvents _storeTimeEndMinuteMethodThreeInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents _thirtyThirdLabel As System.Windows.Forms.Label
    Friend WithEvents _storeTimeEndHourMethodThreeInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents _surchargeAmountPanel As System.Windows.Forms.Panel
    Friend WithEvents _timeSurchargeAmountMethodThreeInput As NumberInputControl.NumberInput
    Friend WithEvents _weekendSurchargeAmountMethodThreeInput As NumberInputControl.NumberInput
    Friend WithEvents _twentyFifthLabel As System.Windows.Forms.Label
    Friend WithEvents _twentySixthLabel As System.Windows.Forms.Label
    Friend WithEvents _instantSurchargeAmountMethodThreeInput As NumberInputControl.NumberInput
    Friend WithEvents _twentySeventhLabel As System.Windows.Forms.Label
    Friend WithEvents _twentyEighthLabel As System.Windows.Forms.Label
    Friend WithEvents _twentyNinthLabel As System.Windows.Forms.Label
    Friend WithEvents _thirtiethLabel As System.Windows.Forms.Label
    Friend WithEvents _storeNameMethodThreeGrid As System.Windows.Forms.DataGridView
End Class
End Namespace
