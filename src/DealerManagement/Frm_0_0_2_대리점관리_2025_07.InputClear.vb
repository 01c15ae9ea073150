' Resets the dealer-management form for a fresh entry. It blanks text fields, fills others with
' default captions or today's date from resource strings, resets numeric inputs and checkboxes,
' and clears shared globals such as the contract file path and session id. Button captions are set
' through 해당버턴_설정하기 with a resource string and a 0 or 1 flag. The role flags in
' AppGlobals.GlobalState are read last to decide which fields are disabled and which are refilled
' with the login branch name, so those globals must already be set when this runs.
Option Strict Off
Option Explicit On


Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Set back to 0 on every clear.
	''' </summary>
	Private mPlmIDx As Long


	''' <summary>
	''' General resets run before the role block, so fields blanked here, such as the branch and
	''' dealer name boxes, get the login branch name again for head office, branch and dealer users.
	''' </summary>
	Public Sub 입력항목을clear하기()

		GetEditButton().Text = StringTable.StringTable.GetResourceString(294310)

		GetFaxTextBox().Text = ""
		GetRemarkTextBox().Text = ""
		GetOwnerTextBox().Text = ""
		GetAdminPasswordTextBox().Text = ""
		GetMailAddressTextBox().Text = ""

		' Uses the current date and time, formatted with a resource format string, so the field
		' shows the moment of the clear rather than staying blank.
		GetDateMaskedTextBox().Text = Format(Now, StringTable.StringTable.GetResourceString(294322))
		GetPhoneTextBox().Text = ""
		GetRemarkBox().Text = ""
		GetRegionTextBox().Text = ""
		GetCompanyTextBox().Text = ""
		GetBranchTextBox().Text = ""
		GetZipTextBox().Text = ""

		GetNameTextBox().Text = ""
		GetCodeTextBox().Text = ""

		GetActiveCheckBox().Checked = False
		Call 해당버턴_설정하기(StringTable.StringTable.GetResourceString(294346), 1)
		GetPersonTextBox().Text = StringTable.StringTable.GetResourceString(294362)

		GetTextBox1().Text = StringTable.StringTable.GetResourceString(294372)
		GetStatusLabel5().Text = ""
		GetAmountMaskedTextBox().Text = Format(Now, StringTable.StringTable.GetResourceString(294382))
		GetPeriodComboBox().Text = StringTable.StringTable.GetResourceString(294406)
		GetDealerNameTextBox().Text = ""

		Call 해당버턴_설정하기(StringTable.StringTable.GetResourceString(294414), 0)
		' Zeroed so no base amount from a previous record is carried into the next entry.
		BaseAmount = 0

		GetSearchTextBox2().Text = ""

		' NumericUpDown.Value throws ArgumentOutOfRangeException if the value falls outside the
		' control's Minimum and Maximum, so these defaults of 10, 0, 2 and 0 must stay within the
		' ranges set on each control.
		GetLimitAmountUpDown().Value = 10
		GetPriceInput().Value = 0
		GetLimitInput().Value = 2
		GetPerCaseFeeUpDown().Value = 0

		GetRemarksTextBox().Text = ""
		GetDealerNameBox().Text = ""
		GetDealerCodeBox().Text = ""
		GetRegionComboBox().Text = ""
		GetGradeComboBox().Text = ""
		GetBranchComboBox().Text = ""

		GetSupplyPriceCheckBox().Checked = True
		Call 해당버턴_설정하기(StringTable.StringTable.GetResourceString(294436), 1)
		GetMarkAsACheckBox().Checked = False
		' Clearing the shared contract path and name means no attached file from the previous
		' record is kept for the next save.
		AppGlobals.GlobalState.ContractFilePath = ""
		AppGlobals.GlobalState.ContractFileName = ""

		GetFaxTextBox().Focus()

		Dim ii As Integer
		' The bound is inclusive, so ButtonTexts needs at least ColumnCount + 1 slots; for
		' example, a ColumnCount of 5 clears indices 0 through 5, six entries.
		For ii = 0 To ColumnCount
			ButtonTexts(ii) = ""
		Next ii
		mPlmIDx = 0
		GetLabel7().Text = ""
		GetLabel6().Text = ""
		get_TextBox14().Text = ""
		get_TextBox15().Text = ""
		get_TextBox13().Text = ""


		Call 해당버턴_설정하기(StringTable.StringTable.GetResourceString(294462), 1)
		Call 해당버턴_설정하기(StringTable.StringTable.GetResourceString(294484), 1)


		DiscountInput().Text = ""
		PhoneTextBox().Text = ""
		RepresentativeTextBox().Text = ""
		CommissionInput().Text = ""
		StoreCountInput().Text = ""
		LimitInput().Text = CStr(0)

		RegionComboBox().Text = StringTable.StringTable.GetResourceString(294508)

		Call 해당버턴_설정하기(StringTable.StringTable.GetResourceString(294524), 0)
		Call 해당버턴_설정하기(StringTable.StringTable.GetResourceString(294546), 0)

		GetFirstNumberInput().Text = StringTable.StringTable.GetResourceString(294568)
		GetSecondNumberInput().Text = StringTable.StringTable.GetResourceString(294574)

		Call 해당버턴_설정하기(StringTable.StringTable.GetResourceString(294580), 0)

		GetFirstCheckBox().Checked = False
		GetFourthNumberInput().Text = ""

		Call 해당버턴_설정하기(StringTable.StringTable.GetResourceString(294604), 0)

		GetSixthNumberInput().Text = StringTable.StringTable.GetResourceString(294632)
		GetSpecInput().Text = StringTable.StringTable.GetResourceString(294642)
		GetSixthNumberInput().Text = StringTable.StringTable.GetResourceString(294652)
		GetSpecInput().Text = StringTable.StringTable.GetResourceString(294658)

		GetTypeComboBox().Text = StringTable.StringTable.GetResourceString(294664)

		ThirdNumberInput().Text = StringTable.StringTable.GetResourceString(294702)
		SecondNumberInput().Text = StringTable.StringTable.GetResourceString(294708)
		FourthNumberInput().Text = StringTable.StringTable.GetResourceString(294714)
		GetNinthNumberInput().Text = StringTable.StringTable.GetResourceString(294720)
		GetPerformanceInput().Text = StringTable.StringTable.GetResourceString(294726)
		GetOtherAmountInput().Text = StringTable.StringTable.GetResourceString(294732)

		Call 해당버턴_설정하기(StringTable.StringTable.GetResourceString(294738), 1)

		GetComboBox1().Text = StringTable.StringTable.GetResourceString(294760)

		' The value 55 is applied only when the global is still 0; any other value is kept across
		' clears and shown in the branch-in-charge input.
		If AppGlobals.GlobalState.DisplayLimit = 0 Then AppGlobals.GlobalState.DisplayLimit = 55
		BranchInChargeInput().Text = CStr(AppGlobals.GlobalState.DisplayLimit)

		' The flags are checked in order, so a user flagged as both head office and branch gets 1.
		' If no flag equals 1, pn stays 0, no Case below matches, and only the two controls
		' disabled next are changed.
		Dim pn As Integer = 0
		If AppGlobals.GlobalState.IsHeadOfficeUser = 1 Then
			pn = 1
		ElseIf AppGlobals.GlobalState.IsBranchUser = 1 Then
			pn = 3
		ElseIf AppGlobals.GlobalState.IsDealerUser = 1 Then
			pn = 5
		End If

		' These two are disabled for every role, before the role-specific settings.
		BranchInChargeInput().Enabled = False
		ActiveCheckBox().Enabled = False

		Select Case pn
			' Head office copies the login identity into the current-user globals, sets IsLoggedIn
			' to 1 and shows the login user name; it disables only the agency name box.
			Case 1
				AppGlobals.GlobalState.CurrentUserName = AppGlobals.GlobalState.LoginUserName
				AppGlobals.GlobalState.CurrentBranchName = AppGlobals.GlobalState.LoginBranchName
				AppGlobals.GlobalState.CurrentUserId = AppGlobals.GlobalState.LoginUserId
				AppGlobals.GlobalState.IsLoggedIn = 1
				GetTextBox5().Text = AppGlobals.GlobalState.LoginUserName
				AgencyNameTextBox().Enabled = False
				GetBranchTextBox().Text = AppGlobals.GlobalState.LoginBranchName
				GetDealerNameTextBox().Text = AppGlobals.GlobalState.LoginBranchName
			' Branch users are locked out of more fields than head office: the name box,
			' ComboBox3, the agency name and the writer code.
			Case 3
				GetTextBox5().Enabled = False
				GetComboBox3().Enabled = False
				AgencyNameTextBox().Enabled = False
				GetWriterCodeInput().Enabled = False

				AppGlobals.GlobalState.CurrentUserName = AppGlobals.GlobalState.LoginUserName
				AppGlobals.GlobalState.CurrentBranchName = AppGlobals.GlobalState.LoginBranchName
				AppGlobals.GlobalState.CurrentUserId = AppGlobals.GlobalState.LoginUserId
				GetBranchTextBox().Text = AppGlobals.GlobalState.LoginBranchName
				GetDealerNameTextBox().Text = AppGlobals.GlobalState.LoginBranchName
			' Dealer users lose only the name box, but still get the current-user globals and
			' branch name like the other roles.
			Case 5
				GetTextBox5().Enabled = False

				AppGlobals.GlobalState.CurrentUserName = AppGlobals.GlobalState.LoginUserName
				AppGlobals.GlobalState.CurrentBranchName = AppGlobals.GlobalState.LoginBranchName
				AppGlobals.GlobalState.CurrentUserId = AppGlobals.GlobalState.LoginUserId
				GetBranchTextBox().Text = AppGlobals.GlobalState.LoginBranchName
				GetDealerNameTextBox().Text = AppGlobals.GlobalState.LoginBranchName
			Case 7
				AppGlobals.GlobalState.CurrentUserName = AppGlobals.GlobalState.LoginUserName
				AppGlobals.GlobalState.CurrentBranchName = AppGlobals.GlobalState.LoginBranchName
				AppGlobals.GlobalState.CurrentUserId = AppGlobals.GlobalState.LoginUserId
				AppGlobals.GlobalState.LoginLevel = 0
				AppGlobals.GlobalState.LoginGrade = 0
				AppGlobals.GlobalState.LoginSessionId = 0
				AppGlobals.GlobalState.IsLoggedIn = 0
				AppGlobals.GlobalState.LoginFlag = 0
				AppGlobals.GlobalState.LoginOption = 0
				GetTextBox5().Text = ""
				AgencyNameTextBox().Text = ""
				GetInfoLabel14().Text = StringTable.StringTable.GetResourceString(294778)
				GetGridPanel().BackgroundImage = GetTopPanel().BackgroundImage
				BranchInChargeInput().Text = ""
				GetWriterCodeInput().Text = ""
				ActiveCheckBox().Checked = False
		End Select

		GetComboBox3().Text = StringTable.StringTable.GetResourceString(294790)
		' The session id is zeroed after the Select, whatever the role.
		AppGlobals.GlobalState.LoginSessionId = 0


		' The business registration block is blanked last, and the tax invoice box is unticked, so
		' its memo starts empty.
		get_TextBox1().Text = ""
		get_TextBox2().Text = ""
		get_TextBox3().Text = ""
		get_TextBox5().Text = ""
		get_TextBox4().Text = ""
		get_RepresentativeNameTextBox().Text = ""
		get_BusinessRegistrationNumberTextBox().Text = ""
		get_BusinessTypeTextBox().Text = ""
		get_BusinessItemTextBox().Text = ""
		get_PostalCodeTextBox().Text = ""
		get_ContactPhoneTextBox().Text = ""
		GetContactEmailBox().Text = ""
		GetContractDateBox().Text = ""
		GetTaxInvoiceCheck().Checked = False
		get_TaxInvoiceMemoTextBox().Text = ""
	End Sub
End Class
End Namespace
