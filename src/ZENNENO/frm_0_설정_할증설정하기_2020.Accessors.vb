' Members that the code of frm_0_설정_할증설정하기_2020 uses under other names: the controls its InitializeComponent
' creates under names no file declares, and the Get/Set accessors its code and designer reach them through.
Namespace ZENNENO
Partial Class frm_0_설정_할증설정하기_2020

    Friend WithEvents AfternoonRateInput5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents AmountCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents AutoApplyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InstantSurchargeAmountInput As NumberInputControl.NumberInput
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents CardNightBaseInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents WeekdayNightEndHourInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents DescriptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents EndHourInput2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents FeeInput24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GridTitleLabel As System.Windows.Forms.Label
    Friend WithEvents HolidayNightBaseInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents HourInput15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LimitInput2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MaximumAmountLabel As System.Windows.Forms.Label
    Friend WithEvents WeekdayNightStartMinuteInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents MinimumAmountLabel As System.Windows.Forms.Label
    Friend WithEvents MultiplierInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents NoteLabel3 As System.Windows.Forms.Label
    Friend WithEvents CardSaturdayNightRateInput As NumberInputControl.NumberInput
    Friend WithEvents NumberInput33 As NumberInputControl.NumberInput
    Friend WithEvents NumericUpDown02 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown29 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown34 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown35 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown39 As System.Windows.Forms.NumericUpDown
    Friend WithEvents OffsetInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents PercentCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents WeekdayNightEndMinuteInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents RoundingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RoundingCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents InstantSurchargeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SecondaryFeeInput As NumberInputControl.NumberInput
    Friend WithEvents StepInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents SuffixLabel As System.Windows.Forms.Label
    Friend WithEvents SurchargeAmountInput As NumberInputControl.NumberInput
    Friend WithEvents SurchargeRateInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents WeekdayNightStartHourInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents TargetLabel As System.Windows.Forms.Label
    Friend WithEvents WeekdayNightRateInput As NumberInputControl.NumberInput
    Friend WithEvents ThresholdInput As NumberInputControl.NumberInput
    Friend WithEvents TypeLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents ValueLabel As System.Windows.Forms.Label

    Friend Function GetAfternoonRateInput5() As System.Windows.Forms.NumericUpDown
        Return AfternoonRateInput5
    End Function

    Friend Function GetAmountCaptionLabel() As System.Windows.Forms.Label
        Return AmountCaptionLabel
    End Function

    Friend Function GetAmountInput() As NumberInputControl.NumberInput
        Return AmountInput
    End Function

    Friend Function GetAutoApplyCheckBox() As System.Windows.Forms.CheckBox
        Return AutoApplyCheckBox
    End Function

    Friend Function GetInstantSurchargeAmountInput() As NumberInputControl.NumberInput
        Return InstantSurchargeAmountInput
    End Function

    Friend Function GetCancelButton() As System.Windows.Forms.Button
        Return CancelButton
    End Function

    Friend Function GetCardNightBaseInput() As System.Windows.Forms.NumericUpDown
        Return CardNightBaseInput
    End Function

    Friend Function GetWeekdayNightEndHourInput() As System.Windows.Forms.NumericUpDown
        Return WeekdayNightEndHourInput
    End Function

    Friend Function GetDescriptionLabel2() As System.Windows.Forms.Label
        Return DescriptionLabel2
    End Function

    Private Function GetSurchargePercentCheckBox() As System.Windows.Forms.CheckBox
        Return CHK_할증_배달요금프로적용
    End Function

    Private Function GetAgencyDefaultCheckBox() As System.Windows.Forms.CheckBox
        Return CHK_대리점기본으로설정
    End Function

    Friend Function GetEndHourInput2() As System.Windows.Forms.NumericUpDown
        Return EndHourInput2
    End Function

    Friend Function GetFeeInput24() As System.Windows.Forms.NumericUpDown
        Return FeeInput24
    End Function

    Friend Function GetGridTitleLabel() As System.Windows.Forms.Label
        Return GridTitleLabel
    End Function

    Friend Function GetHolidayNightBaseInput() As System.Windows.Forms.NumericUpDown
        Return HolidayNightBaseInput
    End Function

    Friend Function GetHourInput15() As System.Windows.Forms.NumericUpDown
        Return HourInput15
    End Function

    Friend Function GetLimitInput2() As System.Windows.Forms.NumericUpDown
        Return LimitInput2
    End Function

    Friend Function GetMaximumAmountLabel() As System.Windows.Forms.Label
        Return MaximumAmountLabel
    End Function

    Friend Function GetWeekdayNightStartMinuteInput() As System.Windows.Forms.NumericUpDown
        Return WeekdayNightStartMinuteInput
    End Function

    Friend Function GetMinimumAmountLabel() As System.Windows.Forms.Label
        Return MinimumAmountLabel
    End Function

    Private Function GetStoreGroupComboBox() As System.Windows.Forms.ComboBox
        Return cmb_상점_그룹
    End Function

    Friend Function GetMultiplierInput() As System.Windows.Forms.NumericUpDown
        Return MultiplierInput
    End Function

    Friend Function GetNoteLabel3() As System.Windows.Forms.Label
        Return NoteLabel3
    End Function

    Friend Function GetCardSaturdayNightRateInput() As NumberInputControl.NumberInput
        Return CardSaturdayNightRateInput
    End Function

    Friend Function GetNumberInput33() As NumberInputControl.NumberInput
        Return NumberInput33
    End Function

    Friend Function GetNumericUpDown02() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown02
    End Function

    Friend Function GetNumericUpDown13() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown13
    End Function

    Friend Function GetNumericUpDown16() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown16
    End Function

    Friend Function GetNumericUpDown18() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown18
    End Function

    Friend Function GetNumericUpDown19() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown19
    End Function

    Friend Function GetNumericUpDown21() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown21
    End Function

    Friend Function GetNumericUpDown23() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown23
    End Function

    Friend Function GetNumericUpDown25() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown25
    End Function

    Friend Function GetNumericUpDown29() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown29
    End Function

    Friend Function GetNumericUpDown34() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown34
    End Function

    Friend Function GetNumericUpDown35() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown35
    End Function

    Friend Function GetNumericUpDown39() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown39
    End Function

    Friend Function GetOffsetInput() As System.Windows.Forms.NumericUpDown
        Return OffsetInput
    End Function

    Friend Function GetPercentCaptionLabel() As System.Windows.Forms.Label
        Return PercentCaptionLabel
    End Function

    Friend Function GetWeekdayNightEndMinuteInput() As System.Windows.Forms.NumericUpDown
        Return WeekdayNightEndMinuteInput
    End Function

    Private Function GetAgencyDefaultSettingsGrid() As System.Windows.Forms.DataGridView
        Return DBG_대리점_기본설정읽어오기
    End Function

    Private Function GetRatePanel() As System.Windows.Forms.Panel
        Return P_할증퍼센트보기
    End Function

    Private Function GetStoreSearchBox() As ZENNENO.TextBoxHint
        Return TXT_상점검색
    End Function

    Friend Function GetRoundingCheckBox() As System.Windows.Forms.CheckBox
        Return RoundingCheckBox
    End Function

    Friend Function GetRoundingCheckBox2() As System.Windows.Forms.CheckBox
        Return RoundingCheckBox2
    End Function

    Friend Function GetInstantSurchargeCheck() As System.Windows.Forms.CheckBox
        Return InstantSurchargeCheck
    End Function

    Private Function GetAgencyDefaultGrid() As System.Windows.Forms.DataGridView
        Return DBG_대리점기본
    End Function

    Friend Function GetSecondaryFeeInput() As NumberInputControl.NumberInput
        Return SecondaryFeeInput
    End Function

    Private Function GetSettingsPanel() As System.Windows.Forms.Panel
        Return P_할인할증2020
    End Function

    Friend Function GetStepInput() As System.Windows.Forms.NumericUpDown
        Return StepInput
    End Function

    Friend Function GetSuffixLabel() As System.Windows.Forms.Label
        Return SuffixLabel
    End Function

    Friend Function GetSurchargeAmountInput() As NumberInputControl.NumberInput
        Return SurchargeAmountInput
    End Function

    Private Function GetSurchargeGrid() As System.Windows.Forms.DataGridView
        Return DBG_상점명
    End Function

    Private Function GetSurchargeSourceGrid() As System.Windows.Forms.DataGridView
        Return DBG_상점명_ORG
    End Function

    Friend Function GetSurchargeRateInput() As System.Windows.Forms.NumericUpDown
        Return SurchargeRateInput
    End Function

    Friend Function GetWeekdayNightStartHourInput() As System.Windows.Forms.NumericUpDown
        Return WeekdayNightStartHourInput
    End Function

    Friend Function GetTargetLabel() As System.Windows.Forms.Label
        Return TargetLabel
    End Function

    Friend Function GetWeekdayNightRateInput() As NumberInputControl.NumberInput
        Return WeekdayNightRateInput
    End Function

    Friend Function GetThresholdInput() As NumberInputControl.NumberInput
        Return ThresholdInput
    End Function

    Friend Function GetTypeLabel() As System.Windows.Forms.Label
        Return TypeLabel
    End Function

    Friend Function GetUnitLabel() As System.Windows.Forms.Label
        Return UnitLabel
    End Function

    Friend Function GetValueLabel() As System.Windows.Forms.Label
        Return ValueLabel
    End Function

    Private Sub SetStoreGroupComboBox(value As System.Windows.Forms.ComboBox)
        cmb_상점_그룹 = value
    End Sub

    ' Hooks the handlers that nothing wired to the controls and events their names and bodies serve.
    Private Sub WireHandlers()
        AddHandler Me.Load, AddressOf OnFormLoad
        AddHandler btn상점설정나가기_A.Click, AddressOf OnCloseClicked
        AddHandler btn_설정내용_저장하기.Click, AddressOf OnSaveButtonClick
        AddHandler Btn_대리점기본설정_저장.Click, AddressOf ApplySurchargeToSelectedRows
        AddHandler Btn_상점전체선택.Click, AddressOf OnSelectAllRowsClick
        AddHandler Btn_즉시할증만적용.Click, AddressOf OnApplyImmediateClick
        AddHandler Btn_시간할증만적용.Click, AddressOf OnSaveTimeSurchargeClick
        AddHandler Btn_요일만적용.Click, AddressOf OnWeekdaySurchargeClick
        AddHandler btn_전체보기.Click, AddressOf OnResetClick
        AddHandler cmb_상점_그룹.TextChanged, AddressOf OnGroupTextChanged
        AddHandler cmb_상점_그룹.Leave, AddressOf OnGroupLeave
        AddHandler TXT_상점검색.KeyDown, AddressOf OnSearchKeyDown
        AddHandler TXT_상점검색.KeyUp, AddressOf OnSearchKeyUp
        AddHandler DBG_상점명.CellMouseClick, AddressOf OnGridCellClick
        AddHandler DBG_상점명.CellMouseDown, AddressOf OnGridCellMouseDown
        AddHandler CHK_대리점기본으로설정.CheckedChanged, AddressOf OnSurchargeCheckChanged
        AddHandler CHK_할증_배달요금프로적용.MouseUp, AddressOf OnSurchargeDisplayMouseUp
    End Sub

End Class
End Namespace
