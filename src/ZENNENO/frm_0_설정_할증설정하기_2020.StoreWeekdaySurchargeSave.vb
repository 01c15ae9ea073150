' Saves the selected shop's night and late-night surcharge settings by reading the form's rate
' text boxes and hour/minute spinners into the shared _surchargeValues array (slots 11 to 31). It
' then builds one SQL statement around those values and runs it. That statement combines a SET
' list, a user-ID assignment, a comma-separated value list and fragments from StringTable, and is
' keyed by the current database name and _selectedShopCode. After the statement runs, 상점설정_변경_PUSH
' is called with _selectedShopId whether or not the database call reported an error.
Namespace ZENNENO
Partial Public Class frm_0_설정_할증설정하기_2020
    Inherits Form


    ''' <summary>
    ''' Overwrites _surchargeValues slots 11 to 31 with seven groups of three: rate, start time and
    ''' end time, so other code reading that array afterwards sees these form values.
    ''' </summary>
    Sub 선택상점_요일할증_내용저장하기_상점()

        ' Holds the same 21 values as a quoted, comma-separated list, in the same order as the SET
        ' assignments.
        Dim SQL문장_T As String
        ' Accumulates the complete statement text that is passed to ExecuteSQL.
        Dim 전체문장 As String


        ' Each time slot is a four-character HHMM string built from two spinners. Adding 100 and
        ' taking characters 2 to 3 of the trimmed Str result zero-pads to two digits: 7 gives "
        ' 107", then "107", then "07"; 23 gives "23". Start 22:05 therefore becomes "2205". This
        ' yields two digits only for spinner values from 0 to 99.
        _surchargeValues(11) = GetWeekdayNightRateInput().TextNoComma
        _surchargeValues(12) = Mid(Str(100 + GetWeekdayNightStartHourInput().Value).Trim, 2, 2) + Mid(Str(100 + GetWeekdayNightStartMinuteInput().Value).Trim, 2, 2)
        _surchargeValues(13) = Mid(Str(100 + GetWeekdayNightEndHourInput().Value).Trim, 2, 2) + Mid(Str(100 + GetWeekdayNightEndMinuteInput().Value).Trim, 2, 2)
        _surchargeValues(14) = WeekdayHolidayNightRateInput().TextNoComma
        _surchargeValues(15) = Mid(Str(100 + GetHolidayNightBaseInput().Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown19().Value).Trim, 2, 2)
        _surchargeValues(16) = Mid(Str(100 + NumericUpDown14().Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown02().Value).Trim, 2, 2)
        _surchargeValues(17) = SaturdayNightRateInput().TextNoComma
        _surchargeValues(18) = Mid(Str(100 + NumericUpDown8().Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown18().Value).Trim, 2, 2)
        _surchargeValues(19) = Mid(Str(100 + NumericUpDown13().Value).Trim, 2, 2) + Mid(Str(100 + NumericUpDown18().Value).Trim, 2, 2)
        _surchargeValues(20) = SundayHolidayLateNightRateInput().TextNoComma
        ' Uses the same pattern for the remaining groups: rate text without commas, then the start
        ' HHMM, then the end HHMM.
        _surchargeValues(21) = Mid(Str(100 + NumericUpDown7().Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown16().Value).Trim, 2, 2)
        _surchargeValues(22) = Mid(Str(100 + NumericUpDown12().Value).Trim, 2, 2) + Mid(Str(100 + NumericUpDown17().Value).Trim, 2, 2)
        _surchargeValues(23) = CardWeekdayNightRateInput().TextNoComma
        _surchargeValues(24) = Mid(Str(100 + NumericUpDown6().Value).Trim, 2, 2) + Mid(Str(100 + GetCardNightBaseInput().Value).Trim, 2, 2)
        _surchargeValues(25) = Mid(Str(100 + NumericUpDown11().Value).Trim, 2, 2) + Mid(Str(100 + NumericUpDown16().Value).Trim, 2, 2)
        _surchargeValues(26) = CardWeekdayHolidayNightRateInput().TextNoComma
        _surchargeValues(27) = Mid(Str(100 + NumericUpDown5().Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown13().Value).Trim, 2, 2)
        _surchargeValues(28) = Mid(Str(100 + NumericUpDown10().Value).Trim, 2, 2) + Mid(Str(100 + NumericUpDown15().Value).Trim, 2, 2)
        _surchargeValues(29) = GetCardSaturdayNightRateInput().TextNoComma
        _surchargeValues(30) = Mid(Str(100 + GetNumericUpDown21().Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown29().Value).Trim, 2, 2)
        _surchargeValues(31) = Mid(Str(100 + GetNumericUpDown23().Value).Trim, 2, 2) + Mid(Str(100 + GetNumericUpDown25().Value).Trim, 2, 2)

        전체문장 = ""
        전체문장 = "UPDATE [TB_상점_할증설정] SET "
        전체문장 = 전체문장 & "월화수목금일야간할증사용율='" & _surchargeValues(11) & "', "
        전체문장 = 전체문장 & "월화수목금일야간_기본_시작='" & _surchargeValues(12) & "', "
        전체문장 = 전체문장 & "월화수목금일야간_기본_종료='" & _surchargeValues(13) & "', "
        전체문장 = 전체문장 & "월화수목금휴일야간할증사용율='" & _surchargeValues(14) & "', "
        전체문장 = 전체문장 & "월화수목금휴일야간_기본_시작='" & _surchargeValues(15) & "', "
        전체문장 = 전체문장 & "월화수목금휴일야간_기본_종료='" & _surchargeValues(16) & "', "
        전체문장 = 전체문장 & "토요일야간할증사용율='" & _surchargeValues(17) & "', "
        전체문장 = 전체문장 & "토요일야간_기본_시작='" & _surchargeValues(18) & "', "
        전체문장 = 전체문장 & "토요일야간_기본_종료='" & _surchargeValues(19) & "', "
        전체문장 = 전체문장 & "일요일공휴일심야할증사용율='" & _surchargeValues(20) & "', "
        전체문장 = 전체문장 & "일요일공휴일심야_기본_시작='" & _surchargeValues(21) & "', "
        전체문장 = 전체문장 & "일요일공휴일심야_기본_종료='" & _surchargeValues(22) & "', "
        전체문장 = 전체문장 & "카드월화수목금일야간할증사용율='" & _surchargeValues(23) & "', "
        전체문장 = 전체문장 & "카드월화수목금일야간_기본_시작='" & _surchargeValues(24) & "', "
        전체문장 = 전체문장 & "카드월화수목금일야간_기본_종료='" & _surchargeValues(25) & "', "
        전체문장 = 전체문장 & "카드월화수목금휴일야간할증사용율='" & _surchargeValues(26) & "', "
        전체문장 = 전체문장 & "카드월화수목금휴일야간_기본_시작='" & _surchargeValues(27) & "', "
        전체문장 = 전체문장 & "카드월화수목금휴일야간_기본_종료='" & _surchargeValues(28) & "', "
        전체문장 = 전체문장 & "카드토요일야간할증사용율='" & _surchargeValues(29) & "', "
        전체문장 = 전체문장 & "카드토요일야간_기본_시작='" & _surchargeValues(30) & "', "
        전체문장 = 전체문장 & "카드토요일야간_기본_종료='" & _surchargeValues(31) & "', "

        ' Starts empty because the list is built fresh from _surchargeValues on every call; the
        ' final entry has no trailing comma so it can close the list.
        SQL문장_T = ""
        SQL문장_T = SQL문장_T & "'" & _surchargeValues(11) & "', '" & _surchargeValues(12) & "','" & _surchargeValues(13) & "', "
        SQL문장_T = SQL문장_T & "'" & _surchargeValues(14) & "', '" & _surchargeValues(15) & "','" & _surchargeValues(16) & "', "
        SQL문장_T = SQL문장_T & "'" & _surchargeValues(17) & "', '" & _surchargeValues(18) & "','" & _surchargeValues(19) & "', "
        SQL문장_T = SQL문장_T & "'" & _surchargeValues(20) & "', '" & _surchargeValues(21) & "','" & _surchargeValues(22) & "', "
        SQL문장_T = SQL문장_T & "'" & _surchargeValues(23) & "', '" & _surchargeValues(24) & "','" & _surchargeValues(25) & "', "
        SQL문장_T = SQL문장_T & "'" & _surchargeValues(26) & "', '" & _surchargeValues(27) & "','" & _surchargeValues(28) & "', "
        ' Single quotes inside these values are not doubled here, whereas the user ID and shop
        ' code below pass through Replace.
        SQL문장_T = SQL문장_T & "'" & _surchargeValues(29) & "', '" & _surchargeValues(30) & "','" & _surchargeValues(31) & "' "

        전체문장 = 전체문장 & StringTable.StringTable.GetResourceString(1483260)
        전체문장 = 전체문장 & "할증_테이블_변경_사용자ID='" & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & "' "
        전체문장 = 전체문장 & StringTable.StringTable.GetResourceString(1483336) & SQL문장_T & StringTable.StringTable.GetResourceString(1483470)
        전체문장 = 전체문장 & StringTable.StringTable.GetResourceString(1483478) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1483518) & Replace(_selectedShopCode, "'", "''") & StringTable.StringTable.GetResourceString(1483550)

        ' Only a return value of -1 is treated as failure; any other value counts as success and
        ' needs no further action.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(전체문장) <> -1 Then

        Else
            ' The push call below still runs after this message, so the change notification is
            ' sent even when the save failed.
            MsgBox("!!!" & "데이터 등록 중 오류가 발생했습니다. " & "!!!", MsgBoxStyle.Critical)
        End If

        상점설정_변경_PUSH(_selectedShopId)

    End Sub


End Class
End Namespace
