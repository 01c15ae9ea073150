' Loads the currently selected distributor, agency, regional branch and office from GlobalState
' into this form's fields and controls. It first resets the fields, calls
' ReportBuilder.LoadSettings, then copies each GlobalState value twice: once into the working
' fields and once into the Previous fields. The working values then fill the text boxes. Each
' selection button gets its selected or unselected look only when its flag is 1 and its name is
' non-empty.
Imports AppGlobals
Imports App.DataAccess

Namespace ZENNENO

Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits Form

    Public Sub 총판지사지역지사_읽어오기_20250212()

        ' These are cleared before ReportBuilder.LoadSettings runs, and every one is reassigned
        ' from GlobalState or ReportBuilder below.
        _selectedRoot = ""
        OwnerName = ""
        Address = ""
        PhoneNumber = ""

        _dealerId = 0

        IsActive = 0
        ClassCode = 0
        IsBlocked = 0
        SalesAmount = 0
        CreditLimit3 = 0
        EighthPanelState = 0
        IsExempt = 0

        ' This runs before ReportBuilder.Priority is read into EighthPanelState and
        ' PreviousIsTaxFree.
        ReportBuilder.LoadSettings(_dealerKey, BaseAmount)

        _selectedRoot = GlobalState.DistributorName
        OwnerName = GlobalState.AgencyName
        Address = GlobalState.RegionalBranchName
        PhoneNumber = GlobalState.OfficeName

        _dealerId = GlobalState.MasterIdx
        IsActive = GlobalState.DistributorSelected
        ClassCode = GlobalState.AgencySelected
        IsBlocked = GlobalState.AgencySelected
        SalesAmount = GlobalState.BranchCode
        CreditLimit3 = GlobalState.CreditLimit
        MonthlyTarget = GlobalState.MonthlyTarget
        EighthPanelState = ReportBuilder.Priority
        IsExempt = GlobalState.ExemptFlag
        FourthSaveFlag = GlobalState.SaveFlag

        ' This is a second copy of the same GlobalState values, also kept in _createdTicks and
        ' _penaltyStartTime. When this method returns, it matches the working fields.
        PreviousDealerName = GlobalState.DistributorName
        PreviousOwnerName = GlobalState.AgencyName
        PreviousAddress = GlobalState.RegionalBranchName
        PreviousPhoneNumber = GlobalState.OfficeName
        _createdTicks = GlobalState.MasterIdx
        PreviousIsActive = GlobalState.DistributorSelected
        PreviousClassCode = GlobalState.AgencySelected
        PreviousSalesAmount = GlobalState.BranchCode
        PreviousCreditLimit = GlobalState.CreditLimit
        PreviousIsTaxFree = ReportBuilder.Priority
        _penaltyStartTime = GlobalState.ExemptFlag
        PreviousIsClosed = GlobalState.SaveFlag

        GetTextBox5().Text = _selectedRoot
        ' Only a flag of exactly 1 checks the box; any other value unchecks it.
        If GlobalState.ActiveFlag = 1 Then
            ActiveCheckBox().Checked = True
        Else
            ActiveCheckBox().Checked = False
        End If


        ' Both conditions are needed: with IsActive = 1 but an empty distributor name, the button
        ' stays white with the unselected text.
        If IsActive = 1 And _selectedRoot <> "" Then
            GetComboBox3().Text = "총판선택됨"
            버턴_총판().BackColor = Color.Red
            버턴_총판().ForeColor = Color.White
        Else
            GetComboBox3().Text = "총판선택"
            버턴_총판().BackColor = Color.White
            버턴_총판().ForeColor = Color.Black

        End If


        CType(Me.BranchInChargeInput(), TextBox).Text = GlobalState.BranchCode
        AgencyNameTextBox().Text = OwnerName

        If ClassCode = 1 And OwnerName <> "" Then
            해당버턴_설정하기("대리점선택됨", 1)
        Else
            해당버턴_설정하기("대리점선택", 0)
        End If

        해당버턴_설정하기("공지사항", IsExempt)
        CType(Me.텍스트_대리점코드(), TextBox).Text = CreditLimit3

        Dim acc As Integer = 0

        ' When ButtonTexts(18) is "GCS4", entry 33 is used, otherwise entry 16. Val reads the
        ' leading number, so "12abc" gives 12 and non-numeric text gives 0.
        If ButtonTexts(18) = "GCS4" Then
            acc = Val(ButtonTexts(33))
        Else

            acc = Val(ButtonTexts(16))
        End If


        텍스트_지역지사_update().Text = Address
        If IsBlocked = 1 And Address <> "" Then
            해당버턴_설정하기("지역지사_수정", 1)
        Else
            해당버턴_설정하기("지역지사_새로입력", 0)
        End If

        해당버턴_설정하기("농기계보상관리_new", IsExempt)
        해당버턴_설정하기("업데이트관리", EighthPanelState)


        PhoneNumberTextBox().Text = PhoneNumber
        If IsMainBranch = 1 And PhoneNumber <> "" Then
            CategoryComboBox().Text = StringTable.StringTable.GetResourceString(283910)
            GetFirstButton().BackColor = Color.Red
            GetFirstButton().ForeColor = Color.White
        Else
            CategoryComboBox().Text = StringTable.StringTable.GetResourceString(283924)
            GetFirstButton().BackColor = Color.FromArgb(255, 235, 235)
            GetFirstButton().ForeColor = Color.Black
        End If


        CType(Me.GetBusinessNumberInput(), TextBox).Text = GlobalState.MonthlyTarget

        CType(Me.DiscountInput(), TextBox).Text = PaymentMode


        텍스트_지역지사_update().Text = GlobalState.RegionalBranchName

        ' If the flag is 1 but the regional branch name is empty, the flag is written back to
        ' GlobalState as 0, so the change outlives this form.
        If GlobalState.ApprovalManagementFlag = 1 And GlobalState.RegionalBranchName <> "" Then
            해당버턴_설정하기("승인대리점관리", GlobalState.ApprovalManagementFlag)
        Else
            GlobalState.ApprovalManagementFlag = 0
            해당버턴_설정하기("승인대리점관리", GlobalState.ApprovalManagementFlag)
        End If

        대리점_사용자_권한설정_사용여부_암호읽어오기(_dealerKey)

        ' This is read only after the call with _dealerKey, so the checkbox reflects whatever that
        ' call leaves in GlobalState.
        If GlobalState.UserPermissionEnabled = 1 Then
            ExemptCheckBox().Checked = True
        Else
            ExemptCheckBox().Checked = False
        End If


        AdminPasswordTextBox().Text = GlobalState.CommonAdminPassword

    End Sub



End Class
End Namespace
