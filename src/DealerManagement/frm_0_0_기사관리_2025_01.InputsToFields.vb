' Takes the driver-management form's inputs and the selected result-grid row and copies them into
' form-level fields and the shared CellValues array. It also loads section fee settings from the
' database into six number inputs. The main collection method fills CellValues indices 0 to 22
' from controls and combo rules, then sets scalar flags. It zeroes Capacity before calling the
' bit-sum routine and finishes with the certification counterpart. The grid reader copies each
' cell into a working field and a matching Saved field, so both hold the same values once it
' returns.
Namespace ZENNENO
    Partial Public Class frm_0_0_기사관리_2025_01
        Inherits System.Windows.Forms.Form

        Dim Zone As String
        Dim Bank As String
        Dim PhoneNumber As String
        Dim SavedEmail As String
        Dim AddressDetail As String
        Dim SavedMobileNumber As String
        ''' <summary>
        ''' Filled by CInt of the grid's "포인트" cell and mirrored into SavedSequence.
        ''' </summary>
        Dim Sequence As Integer
        ''' <summary>
        ''' Holds "전체문자" when the message-send checkbox is ticked, otherwise an empty string.
        ''' </summary>
        Dim ExpiredText As String
        ''' <summary>
        ''' Holds the raw fee query result first, then is overwritten with the six parsed fee values
        ''' concatenated.
        ''' </summary>
        Dim SectionFeeSummary As String


        ''' <summary>
        ''' Each CellValues slot has a fixed meaning by index, so moving an assignment to another
        ''' index changes what that slot holds.
        ''' </summary>
        Public Sub 기사_text자료를변수로옮기기()
            CellValues(0) = GetCenterComboBox().Text
            CellValues(1) = GetDeliveryMemoTextBox().Text
            ' Strips bracket markers from the memo: "[: abc]" loses "[: " to become "abc]", then
            ' loses "]" to become "abc".
            CellValues(1) = GetDeliveryMemoTextBox().Text.Replace("[: ", "")
            CellValues(1) = CellValues(1).Replace("]", "")
            CellValues(1) = CellValues(1).Replace("[", "")

            CellValues(2) = GetMobileTextBox().Text
            CellValues(3) = SearchTextBox.Text
            CellValues(4) = GetHomePhoneTextBox().Text
            CellValues(5) = GetPostalTextBox().Text
            CellValues(6) = GetRegionComboBox().Text
            CellValues(7) = GetAddress2TextBox().Text
            CellValues(8) = GetOfficeNameTextBox().Text
            CellValues(9) = GetAreaTextBox().Text
            CellValues(10) = GetDeptCodeTextBox().Text

            CellValues(11) = GetRemarksTextBox().Text
            ' Order matters here: CellValues(10) is built from the old postal text before the
            ' postal box and CellValues(5) are replaced with today's date in yyyy년MM월dd일 form.
            If BulkMode = 1 Then
                CellValues(12) = "일반"
                If CellValueCopies(12) = "일반" Then
                    CellValues(10) = "인천(출장)" + CellValues(5) + "[ " + Format(Now, "yyyy년MM월dd일")
                    GetPostalTextBox().Text = Format(Now, "yyyy년MM월dd일")
                    CellValues(5) = GetPostalTextBox().Text
                End If
            Else
                CellValues(12) = "방문접수"
            End If

            If IsNightMode = 1 Then
                ' vbTrue and vbFalse are the VB tristate constants, -1 and 0, stored into
                ' CellValues(13).
                CellValues(13) = vbTrue
            Else
                CellValues(13) = vbFalse
            End If
            ' Only the exact text "묶음(일반)" is kept; any other skill text, including blank, is
            ' stored as "일반".
            If GetSkillComboBox().Text = "묶음(일반)" Then
                CellValues(14) = "묶음(일반)"
            Else
                CellValues(14) = "일반"
            End If
            If GetStatusComboBox2().Text = "사용안함" Then
                CellValues(15) = 0
            Else
                ' Maps each status text to a code from 1 to 10; text matching no case leaves
                ' CellValues(15) with whatever it held before.
                Select Case GetStatusComboBox2().Text
                    Case "행사" : CellValues(15) = 1
                    Case "행사+일반 배달" : CellValues(15) = 2
                    Case "행사+일반 배달+방문접수" : CellValues(15) = 3
                    Case "행사+일반배달+방문접수+자체SMS"
                        CellValues(15) = 4
                    Case "행사+일반배달+방문접수+택배+자체SMS"
                        CellValues(15) = 5
                    Case "행사+일반배달+방문접수+택배+자체SMS+MMS"
                        CellValues(15) = 6
                    Case "행사+일반배달+방문접수+택배+MMS+월단위건별"
                        CellValues(15) = 7
                    Case "행사+일반배달+방문접수+택배+자체SMS+MMS+월단위건별"
                        CellValues(15) = 8
                    Case "행사+택배+방문접수"
                        CellValues(15) = 9
                    Case "행사+택배+방문접수+해당일(자체)"
                        CellValues(15) = 10
                End Select
            End If

            ' CellValues(16) is vbTrue when the checkbox's Checked equals the form's Enabled
            ' state; when the checkbox is disabled, the slot is left untouched.
            If GetCheckBox1().Enabled = True Then
                If GetCheckBox1().Checked = Me.Enabled Then
                    CellValues(16) = vbTrue
                Else
                    CellValues(16) = vbFalse
                End If
            Else

            End If

            If IsWeekendMode = 1 Then
                CellValues(17) = "1"
            Else
                CellValues(17) = "0"
            End If


            ' Both this block and the next set the job label, and the team check runs last, so its
            ' text wins. For example, a filled year with a blank team ends as "자동(08:30)".
            If GetYearComboBox().Text = "" Then
                CellValues(18) = 0
                GetJobLabel().Text = "자동(08:30)"
            Else
                CellValues(18) = 1
                GetJobLabel().Text = "임시1(07:30)"
            End If

            If GetTeamComboBox().Text = "" Then
                CellValues(19) = 0
                GetJobLabel().Text = "자동(08:30)"
            Else
                CellValues(19) = 1
                GetJobLabel().Text = "임시2(09:30)"
            End If

            CellValues(20) = GetPhoneTextBox().Text

            ' Only the exact text "미과세" gives 0; any other month text, including blank, gives 1.
            If GetMonthComboBox().Text = "미과세" Then
                CellValues(21) = 0
            Else
                CellValues(21) = 1
            End If

            CellValues(22) = GetNameTextBox().Text

            ' Val reads leading numeric text and returns 0 for non-numeric input; CInt then
            ' rounds, with .5 going to the even number, and overflows beyond Integer range.
            ChargeAmount = CInt(Val(GetAgeInput().TextNoComma))
            ' Line breaks are removed before Val parses, so a code typed across lines is read as
            ' one number and then widened with CLng.
            BranchCode = CLng(Val(Replace(GetKeywordTextBox().Text, vbCrLf, "", 1, -1)))
            CourierName = GetAccountNameComboBox().Text

            If GetCheckBox01().Checked = True Then
                BlockedFlag = 1
            Else
                BlockedFlag = 0
            End If

            ContactPhone = GetMemoTextBox().Text

            If GetCheckBox02().Checked = True Then
                ExtraOption1 = 1
            Else
                ExtraOption1 = 0
            End If

            If GetCheckBox03().Checked = True Then
                ExtraOption2 = 1
            Else
                ExtraOption2 = 0
            End If

            If GetAvailableCheckBox().Checked = True Then
                ExtraOption3 = 1
            Else
                ExtraOption3 = 0
            End If

            ' Capacity is zeroed just before the bit routine runs, and BlockedFlag and the three
            ' ExtraOption flags are already set at that point.
            Capacity = 0
            Call BIT_연산하기_저장_합산구하기_20180820()

            If GetMessageSendAllowedCheckBox().Checked = True Then
                ExpiredText = "전체문자"
            Else
                ExpiredText = ""
            End If

            If GetPrintCheckBox().Checked = True Then
                DeliveryCount = 1
            Else
                DeliveryCount = 0
            End If

            If GetLicenseCheckBox().Checked = True Then
                HasLicense = 1
            Else
                HasLicense = 0
            End If

            ' The control named for licence sets IsInsured, and the one named for insurance sets
            ' IsPrepaid; keep this pairing when editing.
            If LicenseCheckBox().Checked = True Then
                IsInsured = 1
            Else
                IsInsured = 0
            End If

            If InsuredCheckBox().Checked = True Then
                IsPrepaid = 1
            Else
                IsPrepaid = 0
            End If

            기사인증_기사_text자료를변수로옮기기()
        End Sub


        ''' <summary>
        ''' Ticking the checkbox only shows Panel2; unticking clears two combos and a textbox
        ''' without hiding the panel, and DoEvents lets the cleared controls repaint at once.
        ''' </summary>
        Private Sub OnDetailPanelMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
            If GetCheckBox102().Checked = True Then
                GetPanel2().Visible = True
            Else
                GetComboBox1().Text = ""
                GetComboBox2().Text = ""
                GetTextBox1().Text = ""
                System.Windows.Forms.Application.DoEvents()
            End If
        End Sub

        ''' <summary>
        ''' Reads the fee text stored for the branch and dealer pair, pushes blanks into the six
        ''' inputs, extracts tagged values, and then writes the results back into the inputs.
        ''' </summary>
        Public Sub 기사_추가설정_구간요금_읽어오기()
            Dim str_Query As String = ""


            FeeTableValue = ""


            str_Query = "SELECT ISNULL( 추가설정_구간자료1,'') "
            str_Query = str_Query + "FROM tb_talmetra_gisa_그룹관리_추가사용설정 "
            ' Single quotes are doubled so both codes stay inside their SQL string literals.
            str_Query = str_Query + " WHERE 추가설정_구간지사='" + Replace(_driverCode, "'", "''") + "' AND 추가설정_구간대리점='" + Replace(DriverCode, "'", "''") + "'"
            FeeTableValue = DataAccess2.ServerRegistry.Database.GetOneValue(str_Query)

            SectionFeeSummary = FeeTableValue

            SectionFeeOne = ""
            SectionFeeTwo = ""
            SectionFeeThree = ""
            SectionFeeFour = ""
            SectionFeeFive = ""
            SectionFeeSix = ""

            ' The inputs are blanked first, so a missing or blank stored value leaves all six
            ' boxes empty instead of showing the previous driver's fees.
            DirectCast(GetSecondNumberInput(), TextBox).Text = SectionFeeOne
            DirectCast(GetFifthNumberInput(), TextBox).Text = SectionFeeTwo
            DirectCast(GetFourthNumberInput(), TextBox).Text = SectionFeeThree
            DirectCast(GetSixthNumberInput(), TextBox).Text = SectionFeeFour
            DirectCast(GetFirstNumberInput(), TextBox).Text = SectionFeeFive
            DirectCast(GetThirdNumberInput(), TextBox).Text = SectionFeeSix

            ' Trim is called on the query result directly, so the result must not be Nothing.
            If FeeTableValue.Trim() = "" Then
            Else
                ' Each extraction reads between the named tags into one SectionFee variable, which
                ' then goes to its paired input below.
                App.Configuration.RecordLoader.TryExtractBetweenSilently(FeeTableValue, "<구간명>", "<내용>", SectionFeeOne)
                App.Configuration.RecordLoader.TryExtractBetweenSilently(FeeTableValue, "<구간금액>", "</내용>", SectionFeeTwo)
                App.Configuration.RecordLoader.TryExtractBetweenSilently(FeeTableValue, "<구간명>", "<내용>", SectionFeeThree)
                App.Configuration.RecordLoader.TryExtractBetweenSilently(FeeTableValue, "<구간금액>", "</내용>", SectionFeeFour)
                App.Configuration.RecordLoader.TryExtractBetweenSilently(FeeTableValue, "<구간명>", "<내용>", SectionFeeFive)
                App.Configuration.RecordLoader.TryExtractBetweenSilently(FeeTableValue, "<구간금액>", "</내용>", SectionFeeSix)
            End If

            DirectCast(GetSecondNumberInput(), TextBox).Text = SectionFeeOne
            DirectCast(GetFifthNumberInput(), TextBox).Text = SectionFeeTwo
            DirectCast(GetFourthNumberInput(), TextBox).Text = SectionFeeThree
            DirectCast(GetSixthNumberInput(), TextBox).Text = SectionFeeFour
            DirectCast(GetFirstNumberInput(), TextBox).Text = SectionFeeFive
            DirectCast(GetThirdNumberInput(), TextBox).Text = SectionFeeSix

            ' Rebuilt from Val of the six inputs in display order: second, fifth, fourth, sixth,
            ' first, third. A blank box contributes 0.
            SectionFeeSummary = "" & Val(GetSecondNumberInput().TextNoComma) & "" & Val(GetFifthNumberInput().TextNoComma) & "" & Val(GetFourthNumberInput().TextNoComma) & ""
            SectionFeeSummary = SectionFeeSummary & "" & Val(GetSixthNumberInput().TextNoComma) & "" & Val(GetFirstNumberInput().TextNoComma) & "" & Val(GetThirdNumberInput().TextNoComma) & ""

        End Sub

        ''' <summary>
        ''' Needs a current row in ResultsGrid; a missing row, or a Nothing cell value, throws on
        ''' ToString.
        ''' </summary>
        Public Sub 기사인증_기사_선택된_배달원자료_읽어오기_20250327이전자료()

            DriverId2 = ResultsGrid.CurrentRow.Cells("처리구분").Value.ToString().Trim()
            DriverName = ResultsGrid.CurrentRow.Cells("인수자").Value.ToString()

            PhoneNumber = ResultsGrid.CurrentRow.Cells("전화번호").Value.ToString()

            ' The "시간대" cell is read twice: as an Integer here and as a trimmed string into
            ' AccountNo. A DBNull or non-numeric value makes CInt throw.
            CertificationStep = CInt(ResultsGrid.CurrentRow.Cells("시간대").Value)

            CombinedDate = ResultsGrid.CurrentRow.Cells("지사").Value.ToString().Trim()
            Department = ResultsGrid.CurrentRow.Cells("대리점").Value.ToString().Trim()
            Address = ResultsGrid.CurrentRow.Cells("센터").Value.ToString().Trim()
            Affiliation = ResultsGrid.CurrentRow.Cells("핸드폰번호").Value.ToString().Trim()

            Zone = ResultsGrid.CurrentRow.Cells("통신사번호").Value.ToString().Trim()
            Bank = ResultsGrid.CurrentRow.Cells("지역").Value.ToString().Trim()
            AccountNo = ResultsGrid.CurrentRow.Cells("시간대").Value.ToString().Trim()

            Rating = ResultsGrid.CurrentRow.Cells("통신사").Value.ToString().Trim()
            Guarantor = ResultsGrid.CurrentRow.Cells("우편1").Value.ToString().Trim()
            AddressDetail = ResultsGrid.CurrentRow.Cells("우편2").Value.ToString().Trim()
            AreaCodePart = ResultsGrid.CurrentRow.Cells("주소1").Value.ToString().Trim()

            Email = ResultsGrid.CurrentRow.Cells("주소2").Value.ToString().Trim()

            MobileNumber = ResultsGrid.CurrentRow.Cells("").Value.ToString().Trim()
            SavedMobileNumber = MobileNumber

            ' Same CInt conversion rule as CertificationStep; the value is copied straight into
            ' SavedSequence.
            Sequence = CInt(ResultsGrid.CurrentRow.Cells("포인트").Value)
            SavedSequence = Sequence

            SavedRegisterDate = CombinedDate
            SavedLicenseNo = Department
            SavedVehicleNo = Address

            SavedAffiliation = Affiliation

            SavedZone = Zone
            SavedBank = Bank
            SavedAccountNo = AccountNo

            SavedRating = Rating

            SavedRemark = Guarantor
            SavedAddress = AddressDetail

            SavedEmergencyContact = AreaCodePart
            SavedEmail = Email


            ' Category comes from the same "전화번호" cell as PhoneNumber, but without Trim, and is
            ' then mirrored into SavedStatus.
            Category = ResultsGrid.CurrentRow.Cells("전화번호").Value.ToString()
            SavedStatus = Category

        End Sub
    End Class
End Namespace
