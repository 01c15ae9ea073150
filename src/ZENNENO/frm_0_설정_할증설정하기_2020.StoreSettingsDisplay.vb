' Moves per-store surcharge settings between the string array _surchargeValues and the form's
' controls, in both directions. One method unpacks the array into check boxes, text boxes and
' paired numeric inputs. The other packs the controls back into the same slots with the same
' layout, so a well-formed value that is read and saved unchanged keeps its encoding. Flags, free
' text and four-digit pairs each have a fixed slot, and neither method touches slots 32, 35 or 36.
' The save handler goes on only once a row is selected in the surcharge grid.
Namespace ZENNENO
Partial Public Class frm_0_설정_할증설정하기_2020
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the controls from _surchargeValues, which must already hold the selected store's data;
    ''' each four-character slot splits into two numbers, taken from the first two characters and
    ''' the next two. Appending "0000" pads short or empty strings so Mid always has characters to
    ''' read: "2230" gives 22 and 30, "" gives 0 and 0, and "5" gives 50 and 0. Each number must lie
    ''' inside its NumericUpDown's Minimum and Maximum, or setting Value throws.
    ''' </summary>
    Public Sub 상점_읽은내용을_화면에표시하기()
        ' Slots 1, 34 and 38 check their box only for the exact numeric value 1; any other value,
        ' including the "2" the save method writes, leaves it unchecked.
        If Val(_surchargeValues(1)) = 1 Then GetRoundingCheckBox2.Checked = True Else GetRoundingCheckBox2.Checked = False
        GetLimitInput2.Value = Val(Mid(_surchargeValues(2) + "0000", 1, 2))
        GetOffsetInput.Value = Val(Mid(_surchargeValues(2) + "0000", 3, 2))
        NumericUpDown4.Value = Val(Mid(_surchargeValues(3) + "0000", 1, 2))
        NumericUpDown2.Value = Val(Mid(_surchargeValues(3) + "0000", 3, 2))
        ' Text slots are shown exactly as stored, with no reformatting.
        CType(GetSecondaryFeeInput, TextBox).Text = _surchargeValues(4)
        GetMultiplierInput.Value = Val(Mid(_surchargeValues(5) + "0000", 1, 2))
        GetStepInput.Value = Val(Mid(_surchargeValues(5) + "0000", 3, 2))
        NumericUpDown3.Value = Val(Mid(_surchargeValues(6) + "0000", 1, 2))
        NumericUpDown1.Value = Val(Mid(_surchargeValues(6) + "0000", 3, 2))
        CType(GetThresholdInput, TextBox).Text = _surchargeValues(7)
        GetNumericUpDown34.Value = Val(Mid(_surchargeValues(8) + "0000", 1, 2))
        GetNumericUpDown35.Value = Val(Mid(_surchargeValues(8) + "0000", 3, 2))
        GetSurchargeRateInput.Value = Val(Mid(_surchargeValues(9) + "0000", 1, 2))
        GetNumericUpDown39.Value = Val(Mid(_surchargeValues(9) + "0000", 3, 2))
        CType(GetNumberInput33, TextBox).Text = _surchargeValues(10)
        CType(GetWeekdayNightRateInput, TextBox).Text = _surchargeValues(11)
        GetWeekdayNightStartHourInput.Value = Val(Mid(_surchargeValues(12) + "0000", 1, 2))
        GetWeekdayNightStartMinuteInput.Value = Val(Mid(_surchargeValues(12) + "0000", 3, 2))
        GetWeekdayNightEndHourInput.Value = Val(Mid(_surchargeValues(13) + "0000", 1, 2))
        GetWeekdayNightEndMinuteInput.Value = Val(Mid(_surchargeValues(13) + "0000", 3, 2))
        CType(WeekdayHolidayNightRateInput, TextBox).Text = _surchargeValues(14)
        GetHourInput15.Value = Val(Mid(_surchargeValues(15) + "0000", 1, 2))
        GetNumericUpDown19.Value = Val(Mid(_surchargeValues(15) + "0000", 3, 2))
        NumericUpDown14.Value = Val(Mid(_surchargeValues(16) + "0000", 1, 2))
        GetNumericUpDown02.Value = Val(Mid(_surchargeValues(16) + "0000", 3, 2))
        CType(SaturdayNightRateInput, TextBox).Text = _surchargeValues(17)
        NumericUpDown8.Value = Val(Mid(_surchargeValues(18) + "0000", 1, 2))
        GetNumericUpDown18.Value = Val(Mid(_surchargeValues(18) + "0000", 3, 2))
        NumericUpDown13.Value = Val(Mid(_surchargeValues(19) + "0000", 1, 2))
        NumericUpDown18.Value = Val(Mid(_surchargeValues(19) + "0000", 3, 2))
        CType(SundayHolidayLateNightRateInput, TextBox).Text = _surchargeValues(20)
        NumericUpDown7.Value = Val(Mid(_surchargeValues(21) + "0000", 1, 2))
        GetNumericUpDown16.Value = Val(Mid(_surchargeValues(21) + "0000", 3, 2))
        NumericUpDown12.Value = Val(Mid(_surchargeValues(22) + "0000", 1, 2))
        NumericUpDown17.Value = Val(Mid(_surchargeValues(22) + "0000", 3, 2))
        CType(CardWeekdayNightRateInput, TextBox).Text = _surchargeValues(23)
        NumericUpDown6.Value = Val(Mid(_surchargeValues(24) + "0000", 1, 2))
        GetFeeInput24.Value = Val(Mid(_surchargeValues(24) + "0000", 3, 2))
        NumericUpDown11.Value = Val(Mid(_surchargeValues(25) + "0000", 1, 2))
        NumericUpDown16.Value = Val(Mid(_surchargeValues(25) + "0000", 3, 2))
        CType(CardWeekdayHolidayNightRateInput, TextBox).Text = _surchargeValues(26)
        NumericUpDown5.Value = Val(Mid(_surchargeValues(27) + "0000", 1, 2))
        GetNumericUpDown13.Value = Val(Mid(_surchargeValues(27) + "0000", 3, 2))
        NumericUpDown10.Value = Val(Mid(_surchargeValues(28) + "0000", 1, 2))
        NumericUpDown15.Value = Val(Mid(_surchargeValues(28) + "0000", 3, 2))
        CType(GetCardSaturdayNightRateInput, TextBox).Text = _surchargeValues(29)
        GetNumericUpDown21.Value = Val(Mid(_surchargeValues(30) + "0000", 1, 2))
        GetNumericUpDown29.Value = Val(Mid(_surchargeValues(30) + "0000", 3, 2))
        GetNumericUpDown23.Value = Val(Mid(_surchargeValues(31) + "0000", 1, 2))
        GetNumericUpDown25.Value = Val(Mid(_surchargeValues(31) + "0000", 3, 2))
        ' Slot 32 is skipped here and in the save method, as are slots 35 and 36 further on.
        CType(GetInstantSurchargeAmountInput, TextBox).Text = _surchargeValues(33)
        If Val(_surchargeValues(34)) = 1 Then GetInstantSurchargeCheck.Checked = True Else GetInstantSurchargeCheck.Checked = False
        CType(GetAmountInput, TextBox).Text = _surchargeValues(37)
        If Val(_surchargeValues(38)) = 1 Then GetAutoApplyCheckBox.Checked = True Else GetAutoApplyCheckBox.Checked = False


        ' Slots 39 and 40 count as on for any value above zero, unlike the exact-1 test used for
        ' slots 1, 34 and 38.
        If Val(_surchargeValues(39)) > 0 Then
            GetSurchargePercentCheckBox.Checked = True
        Else
            GetSurchargePercentCheckBox.Checked = False
            ' Only this branch changes the panel's visibility; when the flag is on, the panel
            ' keeps whatever visibility it had before.
            GetRatePanel.Visible = False
        End If

        If Val(_surchargeValues(40)) > 0 Then
            GetRoundingCheckBox.Checked = True
        Else
            GetRoundingCheckBox.Checked = False

        End If


        ' This must run after the block that sets GetSurchargePercentCheckBox, because the
        ' rate/amount display follows that box's final state.
        If GetSurchargePercentCheckBox.Checked = True Then
            할증퍼센트_금액표시(True)
        Else
            할증퍼센트_금액표시(False)
        End If


    End Sub
    ''' <summary>
    ''' Saving needs a selected grid row; with none, it shows a critical message asking the user to
    ''' select a store first and returns before 선택상점_자료저장하기 runs.
    ''' </summary>
    Private Sub OnSaveButtonClick(sender As Object, e As EventArgs)
        If GetSurchargeGrid.SelectedRows.Count < 1 Then
            MsgBox("먼저 상점을 선택하십시요.", vbCritical)
            Exit Sub
        End If
        선택상점_자료저장하기()
    End Sub

    ''' <summary>
    ''' Packs the controls back into _surchargeValues in the layout that 상점_읽은내용을_화면에표시하기 reads, so
    ''' running the two in turn leaves well-formed slots as they were, apart from flags normalised
    ''' to "1"/"2" or "1"/"0".
    ''' </summary>
    Public Sub 상점_읽은내용_변수에저장()
        Dim S As String = ""


        ' Off is stored as "2" for slots 1, 34 and 38 but as "0" for slots 39 and 40; both read
        ' back as unchecked.
        If GetRoundingCheckBox2.Checked = True Then
            _surchargeValues(1) = "1"
        Else
            _surchargeValues(1) = "2"
        End If


        ' Each number becomes two digits by adding 100 and keeping characters 2 and 3 of the
        ' trimmed Str result: 7 gives " 107", trimmed to "107", then "07", so hour 22 and minute 5
        ' pack to "2205". Only values from 0 to 99 survive this. The Trim removes the leading
        ' space Str puts before positive numbers; without it, the wrong characters would be taken.
        _surchargeValues(2) = Mid(Str(100 + GetLimitInput2.Value).Trim, 2, 2) + Mid(Str(100 + GetOffsetInput.Value).Trim, 2, 2)
        _surchargeValues(3) = Mid(Str(100 + NumericUpDown4.Value).Trim, 2, 2) + Mid(Str(100 + NumericUpDown2.Value).Trim, 2, 2)
        ' Text slots are saved through TextNoComma, while the display side writes the raw slot
        ' through a TextBox cast of the same control.
        _surchargeValues(4) = GetSecondaryFeeInput.TextNoComma
        _surchargeValues(5) = Mid(Str(100 + GetMultiplierInput.Value).Trim, 2, 2) + Mid(Str(100 + GetStepInput.Value).Trim, 2, 2)

        _surchargeValues(6) = Mid(Str(100 + NumericUpDown3.Value).Trim, 2, 2) + Mid(Str(100 + NumericUpDown1.Value).Trim, 2, 2)
        _surchargeValues(7) = GetThresholdInput.TextNoComma
        _surchargeValues(8) = Mid(Str(100 + GetNumericUpDown34.Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown35.Value).Trim, 2, 2)
        _surchargeValues(9) = Mid(Str(100 + GetSurchargeRateInput.Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown39.Value).Trim, 2, 2)
        _surchargeValues(10) = GetNumberInput33.TextNoComma
        _surchargeValues(11) = GetWeekdayNightRateInput.TextNoComma
        _surchargeValues(12) = Mid(Str(100 + GetWeekdayNightStartHourInput.Value).Trim, 2, 2) + Mid(Str(100 + GetWeekdayNightStartMinuteInput.Value).Trim, 2, 2)
        _surchargeValues(13) = Mid(Str(100 + GetWeekdayNightEndHourInput.Value).Trim, 2, 2) + Mid(Str(100 + GetWeekdayNightEndMinuteInput.Value).Trim, 2, 2)
        _surchargeValues(14) = WeekdayHolidayNightRateInput.TextNoComma
        _surchargeValues(15) = Mid(Str(100 + GetHourInput15.Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown19.Value).Trim, 2, 2)
        _surchargeValues(16) = Mid(Str(100 + NumericUpDown14.Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown02.Value).Trim, 2, 2)
        _surchargeValues(17) = SaturdayNightRateInput.TextNoComma
        _surchargeValues(18) = Mid(Str(100 + NumericUpDown8.Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown18.Value).Trim, 2, 2)
        _surchargeValues(19) = Mid(Str(100 + NumericUpDown13.Value).Trim, 2, 2) + Mid(Str(100 + NumericUpDown18.Value).Trim, 2, 2)
        _surchargeValues(20) = SundayHolidayLateNightRateInput.TextNoComma
        _surchargeValues(21) = Mid(Str(100 + NumericUpDown7.Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown16.Value).Trim, 2, 2)

        _surchargeValues(22) = Mid(Str(100 + NumericUpDown12.Value).Trim, 2, 2) + Mid(Str(100 + NumericUpDown17.Value).Trim, 2, 2)
        _surchargeValues(23) = CardWeekdayNightRateInput.TextNoComma
        _surchargeValues(24) = Mid(Str(100 + NumericUpDown6.Value).Trim, 2, 2) + Mid(Str(100 + GetFeeInput24.Value).Trim, 2, 2)
        _surchargeValues(25) = Mid(Str(100 + NumericUpDown11.Value).Trim, 2, 2) + Mid(Str(100 + NumericUpDown16.Value).Trim, 2, 2)


        _surchargeValues(26) = CardWeekdayHolidayNightRateInput.TextNoComma
        _surchargeValues(27) = Mid(Str(100 + NumericUpDown5.Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown13.Value).Trim, 2, 2)
        _surchargeValues(28) = Mid(Str(100 + NumericUpDown10.Value).Trim, 2, 2) + Mid(Str(100 + NumericUpDown15.Value).Trim, 2, 2)
        _surchargeValues(29) = GetCardSaturdayNightRateInput.TextNoComma

        _surchargeValues(30) = Mid(Str(100 + GetNumericUpDown21.Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown29.Value).Trim, 2, 2)
        _surchargeValues(31) = Mid(Str(100 + GetNumericUpDown23.Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown25.Value).Trim, 2, 2)
        ' Slot 33 follows slot 31 directly, and slot 32 keeps whatever it held before.
        _surchargeValues(33) = GetInstantSurchargeAmountInput.TextNoComma

        If GetInstantSurchargeCheck.Checked = True Then
            _surchargeValues(34) = "1"
        Else
            _surchargeValues(34) = "2"
        End If
        _surchargeValues(37) = GetAmountInput.TextNoComma
        If GetAutoApplyCheckBox.Checked = True Then
            _surchargeValues(38) = "1"
        Else
            _surchargeValues(38) = "2"
        End If

        '할증 정보 저장
        If GetSurchargePercentCheckBox.Checked = True Then
            _surchargeValues(39) = "1"
        Else
            _surchargeValues(39) = "0"
        End If

        If GetRoundingCheckBox.Checked = True Then
            _surchargeValues(40) = "1"
        Else
            _surchargeValues(40) = "0"
        End If



    End Sub
End Class
End Namespace
