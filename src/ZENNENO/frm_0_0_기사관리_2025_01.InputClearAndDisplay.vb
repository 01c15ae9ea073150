' Resets the driver input form to a blank new-record state and fills it from a loaded record.
' 기사_입력항목을clear하기 clears the controls, stamps the date boxes with the current time, resets the
' mode flags and CellValues, and then calls 기사인증_초기화 for the authentication controls.
' 기사_변수내용을text로옮기기 reads CellValues by fixed index and module fields such as BlockedFlag,
' ChargeAmount and DriverMemo. It turns coded values into flags, display texts, colours and
' checkbox states. BulkMode, IsNightMode and IsWeekendMode are shared by both routines, which
' write them with the same 0/1 encoding.
Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

#Region "모듈변수 선언부"
    ''' <summary>
    ''' Read only when a record is loaded: a nonzero Val ticks the message-send checkbox, and Val
    ''' turns an empty or non-numeric string into 0.
    ''' </summary>
    Dim ExpiryValue As String
#End Region

#Region "기사_입력항목을 clear하는 프로시저 (frm_main_02_기사조회_기사관리)"
    ''' <summary>
    ''' The ID box is re-enabled and tinted light green so a new ID can be typed, and focus is moved
    ''' there once the fields are reset.
    ''' </summary>
    Sub 기사_입력항목을clear하기()

        기사입력_기사번호().Text = ""
        기사입력_기사아이디().Text = ""
        기사입력_기사아이디().Enabled = True
        기사입력_기사아이디().BackColor = Color.FromArgb(230, 255, 230)
        기사입력_가입일시().Text = Format(Now, "yyyy-MM-dd HH:mm")
        SearchTextBox().Text = ""
        기사입력_기사명().Text = ""
        기사입력_입사일시().Text = Format(Now, "yyyy-MM-dd HH:mm")
        JoinDateMaskedTextBox().Text = Format(Now, "yyyy-MM-dd HH:mm")
        GetRegionComboBox().Text = _driverCode
        기사입력_관리센터().Text = AppGlobals.GlobalState.CenterName
        기사입력_총무확인일시().Text = ""
        기사입력_총무확인내용().Text = ""
        GetRemarksTextBox().Text = ""
        기사입력_상세주소().Text = ""
        GetEmailLabel2().Text = ""
        기사입력_비고내용().Text = ""

        ' These defaults use the loader's encoding, where IsNightMode 1 matches a CellValues(13)
        ' of "변경" and BulkMode 0 matches any value other than "기사요청".
        BulkMode = 0
        IsNightMode = 1
        GetSkillComboBox().Text = "기본"
        GetStatusComboBox2().Text = "중복대리 가능"
        GetCheckBox1().Checked = False
        IsWeekendMode = 0
        GetYearComboBox().Text = StringTable.StringTable.GetResourceString(364570)
        GetRemarksTextBox().Text = ""
        GetTeamComboBox().Text = StringTable.StringTable.GetResourceString(364598)
        GetPhoneTextBox().Text = ""
        GetMonthComboBox().Text = StringTable.StringTable.GetResourceString(364626)
        GetNameTextBox().Text = ""

        ' A registered account fills the combo and locks it; otherwise a placeholder text is shown
        ' and the combo's Enabled state is left as it was.
        If AppGlobals.GlobalState.IsAccountRegistered = True Then
            GetAccountNameComboBox().Text = AppGlobals.GlobalState.AccountName
            GetAccountNameComboBox().Enabled = False
        Else
            GetAccountNameComboBox().Text = "계정미등록완료"
        End If

        GetAgeInput().Text = CStr(0)
        GetKeywordTextBox().Text = ""
        GetMemoTextBox().Text = ""
        GetNameTextBox2().Text = ""
        GetGradeComboBox().Text = ""
        GetSearchTextBox3().Text = ""
        GetQuantityInput().Text = "0000"

        DriverId = 0
        기사입력_기사아이디().Focus()


        Dim int_행번호 As Integer
        ' The loop runs 0 To CellCount inclusive, so CellValues needs at least CellCount + 1
        ' elements or the last assignment throws IndexOutOfRangeException.
        For int_행번호 = 0 To CellCount
            CellValues(int_행번호) = ""
        Next int_행번호

        GetPrintCheckBox().Checked = False
        GetLabel8().Text = ""
        GetNoteTextBox().Text = ""

        ' This runs last, so its values win for controls both routines touch, such as
        ' JoinDateMaskedTextBox.
        Call 기사인증_초기화()


    End Sub
    ''' <summary>
    ''' Returns the authentication controls to defaults: numerics to 0, two status combos to fixed
    ''' texts, text boxes emptied, checkboxes unchecked and GetGroupBox01 disabled.
    ''' </summary>
    Sub 기사인증_초기화()

        GetBirthDateBox().Text = Format(Now, "yyyy-MM-dd HH:mm")
        JoinDateMaskedTextBox().Text = Format(Now, "yyyy-MM-dd HH:mm")
        GetComboBox1().Text = ""
        GetComboBox2().Text = ""

        QuantityNumeric().Value = 0
        ExperienceNumeric().Value = 0
        RateNumeric().Value = 0
        AgeNumeric().Value = 0

        GetTextBox05().Text = ""

        GradeComboBox().Text = "근무가능"
        RegionComboBox().Text = "근무불가"

        GetTextBox04().Text = ""
        GetTextBox02().Text = ""
        NotesTextBox().Text = ""
        GetTextBox03().Text = ""
        GetTextBox06().Text = ""
        GetTextBox08().Text = ""
        GetTextBox07().Text = ""

        GetGroupBox01().Enabled = False
        GetCheckBox02().Checked = False
        GetCheckBox102().Checked = False

        GetComboBox1().Text = ""
        GetComboBox2().Text = ""
        GetTextBox1().Text = ""
        GetCheckBox102().Checked = False

        GetSearchTextBox().Text = ""
        GetTextBox2().Text = ""

        GetCheckBox12().Checked = False
        GetCheckBox10().Checked = False
        GetCheckBox11().Checked = False
        GetCheckBox92().Checked = False
        GetCheckBox7().Checked = False
        GetCheckBox6().Checked = False
        GetCheckBox5().Checked = False
        GetTextBox().Text = ""

    End Sub
#End Region

#Region "기사_변수내용을text로옮기기 (frm_00_100_기사관리)"
    ''' <summary>
    ''' Expects CellValues to hold at least 23 entries, because indexes 0 to 22 are read; indexes
    ''' 0–11 and 20 are copied as they are, while 12–19 and 21 are codes.
    ''' </summary>
    Sub 기사_변수내용을text로옮기기()

        기사입력_기사번호().Text = CellValues(0)
        기사입력_기사아이디().Text = CellValues(1)

        기사입력_가입일시().Text = CellValues(2)
        SearchTextBox().Text = CellValues(3)
        기사입력_기사명().Text = CellValues(4)
        기사입력_입사일시().Text = CellValues(5)
        GetRegionComboBox().Text = CellValues(6)
        기사입력_관리센터().Text = CellValues(7)
        기사입력_총무확인일시().Text = CellValues(8)
        기사입력_총무확인내용().Text = CellValues(9)
        기사입력_상세주소().Text = CellValues(10)
        GetRemarksTextBox().Text = CellValues(11)

        ' Only an exact "기사요청" sets BulkMode 1, shades the name label pink and locks the detail
        ' address; any other value, empty included, restores green and editing.
        If CellValues(12) = "기사요청" Then
            BulkMode = 1
            기사입력_탁송가능().Text = "당 기능은 추후 개발 예정입니다"

            GetNameLabel().BackColor = Color.FromArgb(255, 192, 192)

            기사입력_상세주소().Enabled = False
        Else
            BulkMode = 0
            기사입력_탁송가능().Text = "일반적인 동일영업소내용 요금제대로 진행 가능"

            GetNameLabel().BackColor = Color.FromArgb(192, 255, 192)
            기사입력_상세주소().Enabled = True
        End If


        If CellValues(13) = "변경" Then

            IsNightMode = 1


        Else

            IsNightMode = 0

        End If

        ' This is a string comparison, so only exactly "0" gives 기본; "", " 0" or "00" all show
        ' VIP.
        If CellValues(14) = "0" Then

            GetSkillComboBox().Text = "기본"
        Else

            GetSkillComboBox().Text = "VIP"
        End If

        Dim str_기사중복대리입력 As String
        str_기사중복대리입력 = CellValues(15)
        ' Matching uses the untrimmed string: "3" shows "3대", but " 3" or "11" match no listed
        ' case and show 중복대리 가능.
        Select Case str_기사중복대리입력
            Case "0"
                GetStatusComboBox2().Text = "대리없음"
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                GetStatusComboBox2().Text = CellValues(15).Trim + "대"
            Case Else
                GetStatusComboBox2().Text = "중복대리 가능"
        End Select

        ' Values 0 and 1 leave the checkbox enabled and 10 and 11 disable it; 1 and 11 tick it
        ' while the form is enabled, and any other value, e.g. 2, leaves it unchanged.
        If Val(CellValues(16)) = 0 Then
            GetCheckBox1().Enabled = True

            GetCheckBox1().Checked = False

        ElseIf Val(CellValues(16)) = 10 Then
            GetCheckBox1().Enabled = False
            GetCheckBox1().Checked = False

        ElseIf Val(CellValues(16)) = 1 Then
            GetCheckBox1().Enabled = True
            GetCheckBox1().Checked = Me.Enabled

        ElseIf Val(CellValues(16)) = 11 Then
            GetCheckBox1().Enabled = False
            GetCheckBox1().Checked = Me.Enabled
        End If

        ' Val turns text such as "abc" into 0, so only a value that parses as nonzero sets
        ' IsWeekendMode 1.
        If Val(CellValues(17)) = 0 Then
            IsWeekendMode = 0

        Else
            IsWeekendMode = 1

        End If


        If Val(CellValues(18)) = 0 Then
            GetYearComboBox().Text = "당일 출근시 1회만 자동으로 출발지 설정"
            GetJobLabel().Text = "당일 출근 시 1회 콜량예약에 따라 설정"
        Else
            GetYearComboBox().Text = "콜량예약에 따라 1시간단위로 자동 출발지설정"
            GetJobLabel().Text = "1시간단위로 콜량예약에 따라 지속설정"
        End If


        If Val(CellValues(19)) = 0 Then
            GetTeamComboBox().Text = "약속 콜 받기 허용"
            GetCompanyLabel().Text = "약속갯수 1건 허용"
        Else
            GetTeamComboBox().Text = "약속 콜 받기 불가"
            GetCompanyLabel().Text = "현재 약속갯수 유지"
        End If


        GetPhoneTextBox().Text = CellValues(20)

        ' A nonzero code shows the rejection reason from CellValues(22) in an editable yellow box;
        ' zero empties the box, greys it and disables it.
        If Val(CellValues(21)) = 0 Then
            GetMonthComboBox().Text = "반려 사유 없음"

            GetNameTextBox().Text = ""
            GetNameTextBox().BackColor = Color.Gainsboro
            GetNameTextBox().Enabled = False
        Else
            GetMonthComboBox().Text = "반려 사유 있음"
            GetNameTextBox().Enabled = True
            GetNameTextBox().BackColor = Color.FromArgb(255, 255, 210)
            GetNameTextBox().Text = CellValues(22)

        End If

        ' These three values come from module fields rather than CellValues.
        GetAgeInput().Text = CStr(ChargeAmount)
        GetKeywordTextBox().Text = Format(BranchCode, StringTable.StringTable.GetResourceString(365058))
        GetAccountNameComboBox().Text = CourierName

        Call 기사인증_기사_변수내용을text로옮기기()

        If BlockedFlag = 1 Then
            GetCheckBox01().Checked = True
            LicenseCheckBox().Visible = True
        Else
            GetCheckBox01().Checked = False
            LicenseCheckBox().Visible = False
            LicenseCheckBox().Checked = False
        End If

        GetMemoTextBox().Text = ContactPhone

        ' ExtraOption1 to ExtraOption3 each tick their checkbox only when equal to 1.
        If ExtraOption1 = 1 Then
            제일_범위수정거부().Checked = True
        Else
            제일_범위수정거부().Checked = False
        End If

        If ExtraOption2 = 1 Then
            GetCheckBox03().Checked = True
        Else
            GetCheckBox03().Checked = False
        End If

        If ExtraOption3 = 1 Then
            GetAvailableCheckBox().Checked = True
        Else
            GetAvailableCheckBox().Checked = False
        End If

        If BlockedFlag = 1 Then
            GetCheckBox01().Checked = True
            제일_범위수정거부().Visible = True
            GetCheckBox03().Visible = True
            GetAvailableCheckBox().Visible = True
            InsuredCheckBox().Visible = True

            ' Even for BlockedFlag 1, GetFirstCheckBox appears only when ConnectionCount is above
            ' 0.
            If AppGlobals.GlobalState.ConnectionCount > 0 Then
                GetFirstCheckBox().Visible = True
            Else
                GetFirstCheckBox().Visible = False
            End If

        Else
            GetCheckBox01().Checked = False
            제일_범위수정거부().Visible = False
            GetCheckBox03().Visible = False
            GetAvailableCheckBox().Visible = False
            GetFirstCheckBox().Visible = False
            InsuredCheckBox().Visible = False
        End If


        If Val(ExpiryValue) <> 0 Then
            GetMessageSendAllowedCheckBox().Checked = True
        Else
            GetMessageSendAllowedCheckBox().Checked = False
        End If

        Dim STR_추가가입상태 As String = ""
        ' With an empty DriverMemo the extraction is skipped, so STR_추가가입상태 stays "" and the
        ' checkbox below ends unchecked.
        If DriverMemo = "" Then

        Else
            Call App.Configuration.RecordLoader.TryExtractBetweenSilently(DriverMemo, "^", "",
                              STR_추가가입상태)
        End If

        ' Only the exact text "진행중" ticks the checkbox, and PreviousCheckedState records the same
        ' state as it was loaded.
        If STR_추가가입상태 = "진행중" Then
            GetFirstCheckBox().Checked = True
            PreviousCheckedState = True
        Else
            GetFirstCheckBox().Checked = False
            PreviousCheckedState = False
        End If

        If IsInsured = 1 Then
            LicenseCheckBox().Checked = True
        Else
            LicenseCheckBox().Checked = False
        End If

        ' The IsPrepaid flag drives InsuredCheckBox, while IsInsured above drives LicenseCheckBox.
        If IsPrepaid = 1 Then
            InsuredCheckBox().Checked = True
        Else
            InsuredCheckBox().Checked = False
        End If

        Call 기사인증_기사_변수내용을text로옮기기()
    End Sub
#End Region

End Class

End Namespace
