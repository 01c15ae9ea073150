' Loads a delivery rider from the grid's current row into form fields and controls, and copies the
' certification fields between controls and fields in both directions. 기사_선택된_배달원자료_읽어오기 reads the
' row, runs ReportBuilder.QueryRecord when RetryCount is positive, and calls the other readers.
' When RecordTotal is 1, it copies each loaded field into a Previous* or *Right field and then
' calls 기사인증_기사_변수내용을text로옮기기. 기사인증_기사_text자료를변수로옮기기 is the reverse path, so the BankAccount pair
' encoding and the 6/7 split of DriverId must stay matched between the two methods.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Reads the certification controls back into the form fields, the reverse of
    ''' 기사인증_기사_변수내용을text로옮기기.
    ''' </summary>
    Public Sub 기사인증_기사_text자료를변수로옮기기()


        Address2 = GetFirstTextBox().Text
        City = GetThirdTextBox().Text
        Branch = GetEventedTextBox().Text
        ' DriverId is City followed by Branch. The reverse method splits it back only when it is
        ' exactly 13 characters long (6 + 7); any other length blanks both boxes.
        DriverId = City & Branch


        ' With the option cleared, Address and both combos are emptied, but DriverAddress,
        ' DriverPhone and DriverMobile keep whatever they held before.
        If GetCheckBox22().Checked = False Then
            Address = ""
            GetComboBox14().Text = ""
            GetComboBox23().Text = ""
        Else
            ' Address takes up to 10 characters of ComboBox14 plus all of ComboBox23. For example,
            ' "1234567890123" and "AB" give "1234567890AB".
            Address = Mid(GetComboBox14().Text & "", 1, 10) & GetComboBox23().Text
            DriverAddress = GetComboBox23().Text
            DriverPhone = GetComboBox14().Text
            DriverMobile = GetTextBox13().Text
        End If

        Email = CodeMaskBox().Text


        ' Each up-down value v becomes two digits through Str(100 + v).Trim and then characters
        ' 2–3. For example, 7, 12, 0 and 45 give "07120045". Only values from 0 to 99 survive the
        ' round trip: 123 is stored as "23".
        BankAccount = Mid(Str(100 + RateUpDown().Value).Trim, 2, 2) _
            & Mid(Str(100 + LimitUpDown().Value).Trim, 2, 2) _
            & Mid(Str(100 + DiscountUpDown().Value).Trim, 2, 2) _
            & Mid(Str(100 + QuantityUpDown().Value).Trim, 2, 2)

        AreaCode = FaxTextBox().Text
        AccountNumber = TypeComboBox().Text
        ContactPerson = RegionComboBox2().Text

        AccountHolder = ContactTextBox().Text
        Category = CodeTextBox().Text
        VehicleNumber = NameTextBox3().Text
        Memo = CommentTextBox().Text

        Department = GetSearchTextBox().Text.Trim

        BankName = GetPhoneMaskBox().Text

        If GetActiveCheckBox9().Checked Then
            AccountType = 1
        Else
            AccountType = 0
        End If


        ' TextBox13 is also the box read into DriverMobile above, so when the option is on, both
        ' fields get the same text.
        PreviousNote = GetTextBox13().Text


        ' A blank box leaves OfficePhone unchanged, and inner spaces are dropped, so " 02 123 " is
        ' stored as "02123".
        If GetInputTextBox().Text.Trim <> "" Then
            OfficePhone = GetInputTextBox().Text.Trim.Replace(" ", "")
        End If

        Select Case GetDealerComboBox2().Text

            Case "문자설정"
                GetSelectAllCheckBox3().Checked = True
                GetFilterCheckBox2().Checked = True
                CompletedCount = 1
                기사인증_마스터앱설치대상 = 1

            Case "업무제외"
                GetSelectAllCheckBox3().Checked = False
                GetFilterCheckBox2().Checked = False
                CompletedCount = 0
                기사인증_마스터앱설치대상 = 0

            Case "업무배제"
                GetSelectAllCheckBox3().Checked = False
                GetFilterCheckBox2().Checked = True
                CompletedCount = 0
                기사인증_마스터앱설치대상 = 1

        End Select


        ' Each checkbox is stored as 1 when checked and 0 otherwise.
        If GetStatusCheckBox().Checked = True Then CountLeft7 = 1 Else CountLeft7 = 0

        If GetAutoCheckBox2().Checked = True Then CountLeft24 = 1 Else CountLeft24 = 0

        If GetExportCheckBox().Checked = True Then ApprovedCount = 1 Else ApprovedCount = 0

        If GetPrintCheckBox3().Checked = True Then CountLeft23 = 1 Else CountLeft23 = 0




    End Sub

    ''' <summary>
    ''' Pushes the form fields into the certification controls, the reverse of
    ''' 기사인증_기사_text자료를변수로옮기기.
    ''' </summary>
    Public Sub 기사인증_기사_변수내용을text로옮기기()

        ' A blank Address also passes the first-character test, because the zero padding makes its
        ' first character "0". When a driver phone or mobile is present, both inner branches fill
        ' the same controls and turn the option on.
        If DriverMobile.Trim <> "" Or DriverPhone.Trim <> "" Then
            If Address.Trim = "" Or Mid(Address.Trim & "0000000000", 1, 1) = "0" Then
                GetComboBox23().Text = DriverAddress
                GetComboBox14().Text = DriverPhone
                GetTextBox13().Text = DriverMobile
                '2022년 12월 10일 사업자번호 인증이 되지 않은 배달원의 사업자번호 옵션을 사용으로 설정함
                GetCheckBox22().Checked = True
                GetPanel12().Visible = True
            Else
                GetComboBox23().Text = DriverAddress
                GetComboBox14().Text = DriverPhone
                GetTextBox13().Text = DriverMobile
                GetCheckBox22().Checked = True
                GetPanel12().Visible = True
            End If
        Else
            ' With no driver phone or mobile and an Address that is blank or starts with "0", the
            ' option is switched off, its panel is hidden and Address is cleared.
            If Address.Trim = "" Or Mid(Address.Trim & "0000000000", 1, 1) = "0" Then
                GetComboBox14().Text = ""
                GetComboBox23().Text = ""
                Address = ""
                GetPanel12().Visible = False
                GetCheckBox22().Checked = False
            Else
                GetComboBox23().Text = DriverAddress
                GetComboBox14().Text = DriverPhone
                ' This overwrites the DriverPhone just shown with the first 10 characters of
                ' Address, zero-padded when shorter. For example, "12345" shows as "1234500000"
                ' and "1234567890AB" as "1234567890".
                GetComboBox14().Text = Mid(Address & "0000000000", 1, 10).Trim
                GetTextBox13().Text = DriverMobile
                '2022년 12월 10일 사업자번호 인증이 되지 않은 배달원의 사업자번호 옵션을 사용으로 설정함
                GetCheckBox22().Checked = True
                GetPanel12().Visible = True
            End If
        End If

        CodeMaskBox().Text = Email

        ' BankAccount is decoded by adding 100000000 and taking characters 2–9, which restores
        ' leading zeros. For example, "07120045" → 7120045 → "107120045" → "07120045". The pairs
        ' 07, 12, 00 and 45 then go to the four up-downs, and a blank BankAccount sets all four to
        ' 0.
        Dim 기사인증_주민번호뒷자리문자 As String = ""

        기사인증_주민번호뒷자리문자 = Mid(Str(100000000 + Val(BankAccount)).Trim, 2, 8)

        RateUpDown().Value = Mid(기사인증_주민번호뒷자리문자, 1, 2)
        LimitUpDown().Value = Mid(기사인증_주민번호뒷자리문자, 3, 2)
        DiscountUpDown().Value = Mid(기사인증_주민번호뒷자리문자, 5, 2)
        QuantityUpDown().Value = Mid(기사인증_주민번호뒷자리문자, 7, 2)

        FaxTextBox().Text = AreaCode

        If AccountNumber = "" Then
            TypeComboBox().Text = ""
        Else
            TypeComboBox().Text = AccountNumber
        End If



        If ContactPerson = "" Then
            RegionComboBox2().Text = "계좌번호"
        Else
            RegionComboBox2().Text = ContactPerson
        End If


        ContactTextBox().Text = AccountHolder
        CodeTextBox().Text = Category
        NameTextBox3().Text = VehicleNumber
        CommentTextBox().Text = Memo
        GetFirstTextBox().Text = Address2

        If DriverId.Length = 13 Then
            City = Mid(DriverId, 1, 6)
            Branch = Mid(DriverId, 7, 7)

        Else
            City = ""
            Branch = ""
        End If

        GetThirdTextBox().Text = City
        GetEventedTextBox().Text = Branch

        GetSearchTextBox().Text = Department

        GetPhoneMaskBox().Text = BankName

        If AccountType = 1 Then
            GetActiveCheckBox9().Checked = True
        Else
            GetActiveCheckBox9().Checked = False

        End If

        ' This runs after DriverMobile was written into the same box earlier in this sub, so the
        ' box shows PreviousNote only when DriverMobile is blank.
        If DriverMobile.Trim = "" Then GetTextBox13().Text = PreviousNote
        GetInputTextBox().Text = OfficePhone
        ' Only a stored value of exactly 1 checks the box; 0 or any other number unchecks it.
        If CountLeft7 = 1 Then GetStatusCheckBox().Checked = True Else GetStatusCheckBox().Checked = False

        If CountLeft24 = 1 Then GetAutoCheckBox2().Checked = True Else GetAutoCheckBox2().Checked = False

        If ApprovedCount = 1 Then GetExportCheckBox().Checked = True Else GetExportCheckBox().Checked = False
        If CountLeft23 = 1 Then GetPrintCheckBox3().Checked = True Else GetPrintCheckBox3().Checked = False

        ' The reverse method never writes LicenseRegion, so this checkbox reflects only the value
        ' loaded elsewhere.
        If LicenseRegion = 1 Then
            GetLockCheckBox().Checked = True
        Else
            GetLockCheckBox().Checked = False
        End If

        If CompletedCount = 1 And 기사인증_마스터앱설치대상 = 1 Then
            GetSelectAllCheckBox3().Checked = True
            GetFilterCheckBox2().Checked = True
            GetDealerComboBox2().Text = "문자설정"
        ElseIf CompletedCount = 0 And 기사인증_마스터앱설치대상 = 0 Then
            GetSelectAllCheckBox3().Checked = False
            GetFilterCheckBox2().Checked = False
            GetDealerComboBox2().Text = "업무제외"
        Else

            GetSelectAllCheckBox3().Checked = False
            GetFilterCheckBox2().Checked = True
            CompletedCount = 0
            기사인증_마스터앱설치대상 = 1
            GetDealerComboBox2().Text = "업무배제"
        End If

    End Sub

    ''' <summary>
    ''' Loads the grid's current row into the form. The helpers and the field-to-control passes must
    ''' run after the row values are set, because they work from those fields.
    ''' </summary>
    Public Sub 기사_선택된_배달원자료_읽어오기()
        ' Any failing step is skipped and execution continues, for example a missing column, a
        ' null cell or CInt on a non-number. The zone, certification, region, option flags and memo
        ' are emptied first, so such a cell leaves them at 0 or "" rather than at the previously
        ' selected rider's value; any other target of a failing step keeps its earlier value.
        On Error Resume Next
        CurrentZone = 0 : AppGlobals.GlobalState.기사인증여부 = 0 : CurrentRegion = 0 : MaxFare = 0 : ConfirmFlag = 0 : SourcePath = "" : AgFlag = 0 : BonusPoints = 0

        ApplyButton().Visible = True  '20240620

        Dim i As Integer = 1
        Dim statusCode As Integer
        Dim recordCount As Long
        Dim requestText As String
        Dim extraText As String

        ' Copies cells 1 through LastLabelIndex into both arrays at index i − 1, so both arrays
        ' start out equal. Because the loop tests at the bottom, cell 1 is read even when
        ' LastLabelIndex is below 1.
        Do
            CurrentFields(i - 1) = GetGridResults().CurrentRow.Cells(i).Value.ToString
            OriginalFields(i - 1) = GetGridResults().CurrentRow.Cells(i).Value.ToString
            i += 1
        Loop While i <= LastLabelIndex

        ' Val turns non-numeric text into 0, so CLng gets a number here instead of failing.
        _selectedDriverId2 = CLng(Val(GetGridResults().CurrentRow.Cells("KqS1232_대리점아이디").Value.ToString))

        GetCaptionLabel().Text = AppGlobals.GlobalState.본사아이디 & "]" & _selectedDriverId2

        _driverCode = GetGridResults().CurrentRow.Cells("대리점  이름").Value.ToString
        CurrentZone = CInt(GetGridResults().CurrentRow.Cells("기사관리번호").Value)
        ' Each Original* field holds the value as loaded, next to the Current* field that the form
        ' may change.
        OriginalZone = CurrentZone
        SelectedReportKey = GetGridResults().CurrentRow.Cells("배달원아이디").Value.ToString
        AgencyNumber = CLng(GetGridResults().CurrentRow.Cells("").Value)

        AgencyName = GetGridResults().CurrentRow.Cells("배달원아이디").Value.ToString.Trim

        NewGroupName = AgencyName

        AppGlobals.GlobalState.기사인증여부 = CInt(GetGridResults().CurrentRow.Cells("인증여부").Value)


        ' A certification flag of 1 shows a sky-blue "completed" button; any other value shows a
        ' yellow one.
        If AppGlobals.GlobalState.기사인증여부 = 1 Then
            ApplyButton().Text = "기사인증완료"
            ApplyButton().BackColor = Color.SkyBlue
        Else
            ApplyButton().BackColor = Color.Yellow
            ApplyButton().Text = "기사인증미완료"
        End If


        CurrentRegion = CInt(GetGridResults().CurrentRow.Cells("접수허용오픈프로그램사용1").Value)
        Address1 = GetGridResults().CurrentRow.Cells("배달원아이디").Value.ToString.Trim


        CurrentTeam = GetGridResults().CurrentRow.Cells("배달원아이디").Value.ToString.Trim


        OriginalTeam = CurrentTeam

        ' Each option column maps 1 to a checked box and any other value to an unchecked one.
        ' ConfirmFlag also keeps its loaded value in OriginalCount.
        MaxFare = CInt(GetGridResults().CurrentRow.Cells("블루_심야운영요금제옵션사용_20211213").Value)
        If MaxFare = 1 Then
            GetFilterCheckBox().Checked = True
        Else
            GetFilterCheckBox().Checked = False
        End If

        ConfirmFlag = CInt(GetGridResults().CurrentRow.Cells("우천_요금제할증옵션대상_20220203").Value)
        OriginalCount = ConfirmFlag
        If ConfirmFlag = 1 Then
            GetEnableAlertCheckBox().Checked = True
        Else
            GetEnableAlertCheckBox().Checked = False
        End If

        OriginalRegion = CurrentRegion
        OriginalContact = Address1
        Priority = CInt(GetGridResults().CurrentRow.Cells("").Value)
        OptionOneFlag = 0
        OptionTwoFlag = 0
        OptionThreeFlag = 0


        ' OptionOneFlag, OptionTwoFlag and OptionThreeFlag are set to 0 just before this call.
        BIT_연산하기_해당추가옵션_값_구하기_20180820()
        _sequenceNumber = 0
        ResponseCode = ""
        ResponseDetail = ""
        ErrorCode = ""
        TransactionId = 0
        SourcePath = GetGridResults().CurrentRow.Cells("블루대리점_문자옵션_문자").Value

        AppSettings.Defaults.ServerRegion = ""
        ResultMessage = ""
        AppSettings.Defaults.ServerVersion = ""
        ResultAccount = ""
        _customerNameFilter = ""
        _customerAddressFilter = ""


        ' When RetryCount is 0 or less, no query runs. ServerRegion, ServerVersion and the two
        ' filters stay empty from the lines above, and the account controls are not touched.
        If AppSettings.Defaults.RetryCount > 0 Then
            ResultMessage = ""
            ResultAccount = ""
            IsProcessed = False
            requestText = ""
            statusCode = 0
            extraText = ""
            recordCount = 0
            AppSettings.Defaults.ProxyPassword = _driverCode
            ResultAccount = ""
            ResultMessage = ""
            GetValueLabel().Text = ""
            GetTotalLabel6().Text = ""

            ' After the call, ResultMessage, ResultAccount and Checksum are copied into
            ' AppSettings, the two filters and the two labels.
            App.DataAccess.ReportBuilder.QueryRecord("", IsProcessed, ResultAccount, ResultMessage, requestText, _driverCode, statusCode, ResponseCode, ErrorCode, ResponseDetail, extraText, TransactionId, _sequenceNumber, recordCount, AppSettings.Defaults.Checksum)

            AppSettings.Defaults.ServerRegion = ResultMessage
            AppSettings.Defaults.ServerVersion = ResultAccount
            AppSettings.Defaults.ServerHost = AppSettings.Defaults.Checksum
            _customerNameFilter = AppSettings.Defaults.ServerRegion
            _customerAddressFilter = AppSettings.Defaults.ServerVersion
            GetValueLabel().Text = AppSettings.Defaults.ServerVersion
            GetTotalLabel6().Text = AppSettings.Defaults.ServerRegion

            If IsProcessed Then
                GetFifthCheckBox().Checked = True
                GetSixthCheckBox().Enabled = True
                GetSixthCheckBox().Checked = False
                GetFourthPanel().Enabled = True

                ' statusCode 1 leaves the sixth checkbox unchecked and editable. Status 2 and
                ' every other value check it and disable it.
                Select Case statusCode
                    Case 1
                        GetFifthCheckBox().Checked = True
                        GetSixthCheckBox().Enabled = True
                        GetSixthCheckBox().Checked = False
                        GetFourthPanel().Enabled = True
                    Case 2
                        GetSixthCheckBox().Checked = True
                        GetFifthCheckBox().Checked = True
                        GetSixthCheckBox().Enabled = False
                        GetFourthPanel().Enabled = True
                    Case Else
                        GetSixthCheckBox().Checked = True
                        GetFifthCheckBox().Checked = True
                        GetSixthCheckBox().Enabled = False
                        GetFourthPanel().Enabled = True
                End Select

                ' The side panel is hidden only when the query returned a non-blank ServerVersion.
                If AppSettings.Defaults.ServerVersion.Trim <> "" Then
                    GetSidePanel2().Visible = False
                Else
                    GetSidePanel2().Visible = True
                End If

                GetValueLabel().Text = ResultAccount
                GetTotalLabel6().Text = ResultMessage
                GetFifthTextBox().Text = ResponseCode
                GetSecondComboBox().Text = ErrorCode
                GetFourthTextBox().Text = ResponseDetail
                GetAmountInput3().Text = CStr(Int(TransactionId))
            Else
                GetSidePanel2().Visible = True
                AppSettings.Defaults.AcceptEula = False
                GetFifthCheckBox().Checked = False
                GetFirstComboBox().Text = ""
                GetFifthTextBox().Text = ""
                GetSecondComboBox().Text = ""
                GetFourthTextBox().Text = ""
                GetAmountInput3().Text = ""
                GetSixthCheckBox().Checked = False
                GetFifthCheckBox().Checked = False
                GetSixthCheckBox().Checked = False
                GetFourthPanel().Enabled = True
                My.Forms.Frm_상점_기사_가상계좌할당하기2021.GetValueLabel().Text = ""
                My.Forms.Frm_상점_기사_가상계좌할당하기2021.GetTotalLabel6().Text = ""
                My.Forms.Frm_상점_기사_가상계좌할당하기2021.GetSidePanel2().Visible = True
            End If

        End If

        _selectedDriverId = 0

        기사_추가_출금_옵션읽어오기()

        기사_추가설정_구간요금_읽어오기()
        ' Both values are read after the two helper calls, and each loaded value is also kept in
        ' its Original* field.
        AgFlag = CInt(GetGridResults().CurrentRow.Cells("주간하이킥사용설정2024").Value)
        OriginalRateLevel = AgFlag
        BonusPoints = CInt(GetGridResults().CurrentRow.Cells("우천하이킥사용설정2024").Value)
        OriginalDistance = BonusPoints


        ' AccountType is reset to 0 before 기사인증정보_읽어오기, so it stays 0 unless that call sets it.
        AccountType = 0
        기사인증정보_읽어오기()
        ' These are default states. When RecordTotal is 1, 기사인증_기사_변수내용을text로옮기기 overwrites the
        ' lock, select-all, filter and ActiveCheckBox9 states again from the fields.
        GetActiveCheckBox2().Checked = False
        GetLockCheckBox().Checked = False

        GetSelectAllCheckBox3().Checked = True
        GetFilterCheckBox2().Checked = True
        GetActiveCheckBox9().Checked = False


        기사_변수내용을text로옮기기()

        ' With exactly one record, each loaded field is copied into its Previous* or *Right
        ' counterpart before the controls are filled. Any other count goes through the alternate
        ' loader instead.
        If RecordTotal = 1 Then
            ValueRight1 = Address2
            PreviousDriverId = DriverId
            PreviousLicenseType = LicenseType
            PreviousDriverAddress = DriverAddress
            PreviousDriverPhone = DriverPhone
            PreviousDriverMobile = DriverMobile
            CountRight20 = CompletedCount
            CountRight21 = 기사인증_마스터앱설치대상
            CountRight24 = CountLeft24
            CountRight22 = ApprovedCount
            CountRight23 = CountLeft23
            PreviousLicenseRegion = LicenseRegion
            ValueRight17 = Department
            LastRemarks = OfficePhone
            ValueRight18 = BankName
            PreviousAreaCode = AreaCode
            PreviousEmail = Email
            PreviousBankAccount = BankAccount
            PreviousNickname = AccountNumber
            PreviousStatus = ContactPerson
            PreviousGrade = AccountHolder
            PreviousVehicleNumber = VehicleNumber
            PreviousCategory = Category
            PreviousMemo = Memo

            기사인증_기사_변수내용을text로옮기기()

            ' A LicenseType of 1 disables the edit button, and a LicenseRegion of 1 disables the
            ' submit button.
            If LicenseType = 1 Then
                GetEditButton().Enabled = False
            Else
                GetEditButton().Enabled = True
            End If

            If LicenseRegion = 1 Then
                GetSubmitButton().Enabled = False
            Else
                GetSubmitButton().Enabled = True
            End If
        Else
            기사인증_기사_선택된_배달원자료_읽어오기_20250327이전자료()
        End If

        기사_잔액읽어오기()
        ' The name box is left read-only and greyed after every load.
        GetTextBoxName().Enabled = False
        GetTextBoxName().BackColor = Color.WhiteSmoke

    End Sub
End Class
End Namespace
