Namespace ZENNENO
Partial Class frm__0_설정_방식_할증설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents storeNameMethodThreeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents exitStoreSettingsAButton As System.Windows.Forms.Button
    Friend WithEvents saveStoreSettingsAButton As System.Windows.Forms.Button
    Friend WithEvents instantSurchargeApplyPanelA As System.Windows.Forms.Panel
    Friend WithEvents thirtyFifthLabel As System.Windows.Forms.Label
    Friend WithEvents instantSurchargeMethodThreeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents weekendSurchargeApplyPanelA As System.Windows.Forms.Panel
    Friend WithEvents thirtyFourthLabel As System.Windows.Forms.Label
    Friend WithEvents weekendSurchargeMethodThreeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents thirtySixthLabel As System.Windows.Forms.Label
    Friend WithEvents storeSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents storeSearchTextBox As TextBoxHint
    Friend WithEvents tenthLabel As System.Windows.Forms.Label
    Friend WithEvents ninthLabel As System.Windows.Forms.Label
    Friend WithEvents timeSurchargeApplyCombo As System.Windows.Forms.ComboBox
    Friend WithEvents instantSurchargeApplyCombo As System.Windows.Forms.ComboBox
    Friend WithEvents cancelSelectionButton As System.Windows.Forms.Button
    Friend WithEvents groupColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents storeNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents timeSurchargeApplyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents timeSurchargeAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents timeSurchargeStartHourColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents timeSurchargeStartMinuteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents timeSurchargeEndHourColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents timeSurchargeEndMinuteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents instantSurchargeApplyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents instantSurchargeAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents weekendSurchargeApplyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents weekendSurchargeAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents recordColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents selectGroupButton As System.Windows.Forms.Button
    Friend WithEvents fourteenthLabel As System.Windows.Forms.Label
    Friend WithEvents storeGroupCombo As System.Windows.Forms.ComboBox
End Class
End Namespace
