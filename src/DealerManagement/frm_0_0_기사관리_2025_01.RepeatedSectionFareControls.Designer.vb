Namespace DealerManagement
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents _label84 As Label
    Friend WithEvents _label85 As Label
    Friend WithEvents _label86 As Label
    Friend WithEvents _label89 As Label
    Friend WithEvents _sectionFareChangeLabel As Label
    Friend WithEvents _sectionFarePanel As Panel
    Friend WithEvents _callFareSaveButton As Button
    Friend WithEvents _label94 As Label
    Friend WithEvents _label91 As Label
    Friend WithEvents _fareRangeLabel As Label
    Friend WithEvents _label90 As Label
    Friend WithEvents _label92 As Label
    Friend WithEvents _fareEnd2Input As NumberInputControl.NumberInput
    Friend WithEvents _fareStart1Input As NumberInputControl.NumberInput
    Friend WithEvents _fareDeduct2Input As NumberInputControl.NumberInput
    Friend WithEvents _fareDeduct1Input As NumberInputControl.NumberInput
    Friend WithEvents _fareEnd1Input As NumberInputControl.NumberInput
    Friend WithEvents _fareStart2Input As NumberInputControl.NumberInput
    Friend WithEvents _panel16 As Panel
    Friend WithEvents _button21 As Button
    Friend WithEvents _changeLogGrid As DataGridView
    Friend WithEvents _label88 As Label
    Friend WithEvents _driverWaitingCallViewCheckBox As CheckBox
    Friend WithEvents _workTimeBatchApplyButton As Button
    Friend WithEvents _storeCallDeductionNonMemberButton As Button
    Friend WithEvents _penaltyCumulativeChargeInput As NumberInputControl.NumberInput
    Friend WithEvents _penaltyChargeInput As NumberInputControl.NumberInput
    Friend WithEvents _label99 As Label
    Friend WithEvents _label98 As Label
    Friend WithEvents _label100 As Label
    Friend WithEvents _label101 As Label
    Friend WithEvents _oneTouchCheckBox As CheckBox
    Friend WithEvents _oneTouchSaveButton As Button
    Friend WithEvents _oneTouchLabel As Label
    Friend WithEvents _panel18 As Panel
    Friend WithEvents _batchChangeTabPage As TabPage
    Friend WithEvents _batchCallDelayLabel07 As Label
    Friend WithEvents _batchCallCountLabel06 As Label
End Class
End Namespace
