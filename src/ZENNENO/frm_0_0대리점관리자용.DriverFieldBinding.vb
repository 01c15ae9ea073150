' The form class copies one driver record between the string array CurrentFields and its controls,
' in both directions. 기사_변수내용을text로옮기기 writes fields 0 to 22 and several form-level members into
' the controls, turning "0"/"1" codes into combo box captions. 기사_text자료를변수로옮기기 reads the controls
' back by the same indexes, turns captions back into codes, and then calls
' BIT_연산하기_저장_합산구하기_20180820 and 기사인증_기사_text자료를변수로옮기기. Both methods need CurrentFields to hold at
' least 23 entries, and saving also reads OriginalFields(12). A mouse handler shows or hides a
' details panel.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
	Inherits System.Windows.Forms.Form

	'기사 정보 보기
	
	Sub 기사_변수내용을text로옮기기()
		
		' Fields 0 to 11 go straight into text controls, and the save method reads them back in
		' the same index order, so a change to one index must be made in both methods.
		GetTextBoxCode().Text = CurrentFields(0)
		GetTextBoxName().Text = CurrentFields(1)
		GetMaskedTextBoxDate().Text = CurrentFields(2)
		GetTextBoxSearch().Text = CurrentFields(3)
		GetTextBoxRemark().Text = CurrentFields(4)
		GetMaskedTextBoxAccount().Text = CurrentFields(5)
		TypeComboBox3().Text = CurrentFields(6)
		GetTextBoxEmail().Text = CurrentFields(7)
		GetTextBoxPhone().Text = CurrentFields(8)
		GetTextBoxAddress().Text = CurrentFields(9)
		GetTextBoxOwner().Text = CurrentFields(10)
		TextBox1.Text = CurrentFields(11)
		
		
		' Only "0" counts as 판매기사; any other value, including an empty one, shows 설치기사. The owner
		' box is editable only for 설치기사.
		If CurrentFields(12) = "0" Then
			YearComboBox().Text = "판매기사"
			GetLabelTotal().Text = "판매업체"
			TitleLabel3().BackColor = Color.FromArgb(255, 192, 192)
			GetTextBoxOwner().Enabled = False
			
		Else
			YearComboBox().Text = "설치기사"
			GetLabelTotal().Text = "설치업체"
			TitleLabel3().BackColor = Color.FromArgb(192, 255, 192)
			GetTextBoxOwner().Enabled = True
		End If
		
		' Only "0" shows 활동 and anything else shows 정지. On save the caption 활동 maps back to "0"
		' and every other caption maps to "1".
		If CurrentFields(13) = "0" Then
			ComboBox1.Text = "활동"
		Else
			ComboBox1.Text = "정지"
		End If
		
		If CurrentFields(14) = "0" Then
			ComboBox22.Text = "사용함"
		Else
			ComboBox22.Text = "사용않함"
		End If
		
		
		
		' The string is compared against numeric cases, so " 3" matches and shows "3번" after Trim.
		' A value such as "12" shows "0번", which has no case on save, so field 15 keeps "12".
		Select Case CurrentFields(15)
			Case 0
				ComboBox32.Text = "사용않함"
			Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10
				ComboBox32.Text = CurrentFields(15).Trim & "번"
			Case Else
				ComboBox32.Text = "0번"
		End Select
		
		
		' The tens digit disables the checkbox (10, 11) and the ones digit sets Checked to
		' Me.Enabled. Any other value leaves the checkbox as it was. Saving rewrites field 16 only
		' while the box is enabled, so 10 and 11 come back unchanged.
		Select Case Val(CurrentFields(16))
			Case 0
				GetAutoCheckBox().Enabled = True
				GetAutoCheckBox().Checked = False
			Case 10
				GetAutoCheckBox().Enabled = False
				GetAutoCheckBox().Checked = False
			Case 1
				GetAutoCheckBox().Enabled = True
				GetAutoCheckBox().Checked = Me.Enabled
			Case 11
				GetAutoCheckBox().Enabled = False
				GetAutoCheckBox().Checked = Me.Enabled
		End Select
		
		' Val returns 0 for empty or non-numeric text, so such values show the first option here
		' and in the next two checks.
		If Val(CurrentFields(17)) = 0 Then
			ComboBox4.Text = "수신"
		Else
			ComboBox4.Text = "수신 안함"
		End If
		
		If Val(CurrentFields(18)) = 0 Then
			ComboBox5.Text = "사용함"
			Label92.Text = "사용함"
		Else
			ComboBox5.Text = "사용 않함"
			Label92.Text = "사용 않함"
		End If
		
		If Val(CurrentFields(19)) = 0 Then
			ComboBox7.Text = "내용 보기"
			Label8.Text = "메뉴 안함"
		Else
			ComboBox7.Text = "바로메뉴 사용"
			Label8.Text = "메뉴 사용함"
		End If
		
		TextBox3.Text = CurrentFields(20)
		
		' When field 21 is zero, TextBox2 is locked and shows "제한없음". Save still copies TextBox2
		' into field 22, so field 22 then becomes "제한없음".
		If Val(CurrentFields(21)) = 0 Then
			ComboBox6.Text = "하루 배차(하루 접수시 1건)"
			TextBox2.Text = "제한없음"
			TextBox2.BackColor = Color.Gainsboro
			TextBox2.Enabled = False
			
		Else
			ComboBox6.Text = "_하루 배차 제한&허용건"
			TextBox2.Enabled = True
			TextBox2.BackColor = Color.FromArgb(255, 255, 210)
			TextBox2.Text = CurrentFields(22)
		End If
		
		
		AmountInput5().Text = Me.CurrentZone
		' The "0" format gives plain digits; save strips "-" before Val, so typed "12-34" is
		' stored as 1234.
		HintTextBox.Text = Format(Me.AgencyNumber, "0")
		StoreComboBox().Text = Me.AgencyName
		
		' The same CurrentRegion test runs again further down, where it also sets the visibility
		' of the option checkboxes.
		If Me.CurrentRegion = 1 Then
			DefaultCheckBox2().Checked = True
			
			GetAutoRefreshCheckBox().Visible = True
			
		Else
			DefaultCheckBox2().Checked = False
			
			GetAutoRefreshCheckBox().Visible = False
			GetAutoRefreshCheckBox().Checked = False
		End If
		
		GetSearchTextBox2().Text = Me.Address1
		
		If Me.OptionOneFlag = 1 Then
			GetOptionOneCheckBox().Checked = True
		Else
			GetOptionOneCheckBox().Checked = False
		End If
		
		If Me.OptionTwoFlag = 1 Then
			GetSecondCheckBox().Checked = True
		Else
			GetSecondCheckBox().Checked = False
		End If
		
		If Me.OptionThreeFlag = 1 Then
			GetEnabledCheckBox().Checked = True
		Else
			GetEnabledCheckBox().Checked = False
		End If
		
		If Me.CurrentRegion = 1 Then
			DefaultCheckBox2().Checked = True
			GetOptionOneCheckBox().Visible = True
			GetSecondCheckBox().Visible = True
			GetEnabledCheckBox().Visible = True
			GetSelectAllCheckBox2().Visible = True
			' The reservation checkbox appears only for region 1 and only when the global count is
			' above zero.
			If AppGlobals.GlobalState.일시_예약기능사용 > 0 Then
				ActiveCheckBox.Visible = True
			Else
				ActiveCheckBox.Visible = False
			End If
		Else
			DefaultCheckBox2().Checked = False
			GetOptionOneCheckBox().Visible = False
			GetSecondCheckBox().Visible = False
			GetEnabledCheckBox().Visible = False
			ActiveCheckBox.Visible = False
			GetSelectAllCheckBox2().Visible = False
		End If
		
		' CurrentTeam is a string, and any value that Val turns into a nonzero number checks the
		' box. Save writes back only "1" or "".
		If Val(CurrentTeam) <> 0 Then
			GetAutoSaveCheckBox().Checked = True
		Else
			GetAutoSaveCheckBox().Checked = False
		End If
		
		If AppGlobals.GlobalState.hideBalloons = 1 Then
			GetEnableCheckBox().Checked = True
		Else
			GetEnableCheckBox().Checked = False
		End If
		
		
		Dim 비고 As String
		
		비고 = ""
		' With an empty SourcePath no extraction runs and 비고 stays "", so the mark is cleared.
		If Me.SourcePath = "" Then
		Else
			App.Configuration.RecordLoader.TryExtractBetweenSilently(Me.SourcePath, StringTable.StringTable.GetResourceString(768436), StringTable.StringTable.GetResourceString(768456), 비고)
		End If
		
		
		' Only an exact "확인필수" between the two markers sets IsMarked.
		If 비고 = "확인필수" Then
			ActiveCheckBox.Checked = True
			IsMarked = True
		Else
			ActiveCheckBox.Checked = False
			IsMarked = False
		End If
		
		If Me.AgFlag = 1 Then
			GetAutoRefreshCheckBox().Checked = True
		Else
			GetAutoRefreshCheckBox().Checked = False
		End If
		
		If Me.BonusPoints = 1 Then
			GetSelectAllCheckBox2().Checked = True
		Else
			GetSelectAllCheckBox2().Checked = False
		End If
		
	End Sub
	Sub 기사_text자료를변수로옮기기()
		
		CurrentFields(0) = GetTextBoxCode().Text
		CurrentFields(1) = GetTextBoxName().Text
		' The saved name has the markers "개별손", "확인필수" and "(,)" removed, so "ABC확인필수" becomes
		' "ABC".
		CurrentFields(1) = GetTextBoxName().Text.Replace("개별손", "")
		CurrentFields(1) = CurrentFields(1).Replace("확인필수", "")
		CurrentFields(1) = CurrentFields(1).Replace("(,)", "")
		CurrentFields(2) = GetMaskedTextBoxDate().Text
		CurrentFields(3) = GetTextBoxSearch().Text
		CurrentFields(4) = GetTextBoxRemark().Text
		CurrentFields(5) = GetMaskedTextBoxAccount().Text
		CurrentFields(6) = TypeComboBox3().Text
		CurrentFields(7) = GetTextBoxEmail().Text
		CurrentFields(8) = GetTextBoxPhone().Text
		CurrentFields(9) = GetTextBoxAddress().Text
		CurrentFields(10) = GetTextBoxOwner().Text
		
		CurrentFields(11) = TextBox1.Text
		
		Dim 선택 As String
		
		
		' Only when the form says "0" and OriginalFields(12) does not are field 10 and the account
		' date rewritten with the current time. OriginalFields must hold at least 13 entries.
		If YearComboBox().Text = "판매기사" Then
			CurrentFields(12) = "0"
			
			If OriginalFields(12) <> "0" Then
				
				' Field 10 records the old field 5 value before field 5 is reset to today's date,
				' so these lines must run in this order.
				CurrentFields(10) = StringTable.StringTable.GetResourceString(768510) + CurrentFields(5) + "설치기사로 변경 " + Format(Now, "yyyy-MM-dd HH:mm")
				GetMaskedTextBoxAccount().Text = Format(Now, "yyyy-MM-dd")
				CurrentFields(5) = GetMaskedTextBoxAccount().Text
				
			End If
			
		Else
			CurrentFields(12) = "1"
		End If
		
		If ComboBox1.Text = "활동" Then
			CurrentFields(13) = "0"
		Else
			CurrentFields(13) = "1"
		End If
		
		If ComboBox22.Text = "사용함" Then
			CurrentFields(14) = "0"
		Else
			CurrentFields(14) = "1"
		End If
		
		
		선택 = ComboBox32.Text
		' Assigned numbers become strings in the array. A caption that matches no case leaves
		' field 15 unchanged.
		Select Case 선택
			Case "사용않함"
				CurrentFields(15) = 0
			Case "1번"
				CurrentFields(15) = 1
			Case "2번"
				CurrentFields(15) = 2
			Case "3번"
				CurrentFields(15) = 3
			Case "4번"
				CurrentFields(15) = 4
			Case "5번"
				CurrentFields(15) = 5
			Case "6번"
				CurrentFields(15) = 6
			Case "7번"
				CurrentFields(15) = 7
			Case "8번"
				CurrentFields(15) = 8
			Case "9번"
				CurrentFields(15) = 9
			Case "10번"
				CurrentFields(15) = 10
			Case Else
				
		End Select
		
		
		If GetAutoCheckBox().Enabled = True Then
			' "1" is written when Checked equals Me.Enabled, the same test that load uses to set
			' Checked.
			If GetAutoCheckBox().Checked = Me.Enabled Then
				CurrentFields(16) = "1"
			Else
				CurrentFields(16) = "0"
			End If
			
		Else
		End If
		
		If ComboBox4.Text = "수신" Then
			CurrentFields(17) = "0"
		Else
			CurrentFields(17) = "1"
		End If
		
		If ComboBox5.Text = "사용함" Then
			CurrentFields(18) = "0"
			' Save refreshes these labels from the string table, while load sets them from literal
			' text.
			Label92.Text = StringTable.StringTable.GetResourceString(768858)
		Else
			CurrentFields(18) = "1"
			Label92.Text = StringTable.StringTable.GetResourceString(768864)
		End If
		
		If ComboBox7.Text = "내용 보기" Then
			CurrentFields(19) = "0"
			Label8.Text = StringTable.StringTable.GetResourceString(768898)
		Else
			CurrentFields(19) = "1"
			Label8.Text = StringTable.StringTable.GetResourceString(768904)
		End If
		
		CurrentFields(20) = TextBox3.Text
		
		If ComboBox6.Text = "하루 배차(하루 접수시 1건)" Then
			CurrentFields(21) = "0"
		Else
			CurrentFields(21) = "1"
		End If
		CurrentFields(22) = TextBox2.Text
		
		' Val reads digits only up to the first character it cannot parse.
		Me.CurrentZone = Val(AmountInput5().TextNoComma())
		Me.AgencyNumber = Val(Replace(HintTextBox.Text, "-", ""))
		
		Me.AgencyName = StoreComboBox().Text
		
		If DefaultCheckBox2().Checked Then
			CurrentRegion = 1
		Else
			CurrentRegion = 0
		End If
		
		Me.Address1 = GetSearchTextBox2().Text
		
		If GetOptionOneCheckBox().Checked Then
			OptionOneFlag = 1
		Else
			OptionOneFlag = 0
		End If
		
		If GetSecondCheckBox().Checked Then
			OptionTwoFlag = 1
		Else
			OptionTwoFlag = 0
		End If
		
		If GetEnabledCheckBox().Checked Then
			OptionThreeFlag = 1
		Else
			OptionThreeFlag = 0
		End If
		
		
		' Priority is set to 0 before the call, which runs after the three option flags above have
		' been stored.
		Priority = 0
		BIT_연산하기_저장_합산구하기_20180820()
		
		
		If GetAutoSaveCheckBox().Checked = True Then
			CurrentTeam = "1"
		Else
			CurrentTeam = ""
		End If
		
		' MaxFare and ConfirmFlag are read from checkboxes that the load method never sets.
		If GetFilterCheckBox().Checked Then
			MaxFare = 1
		Else
			MaxFare = 0
		End If
		
		
		If GetEnableAlertCheckBox().Checked Then
			ConfirmFlag = 1
		Else
			ConfirmFlag = 0
		End If
		
		If GetAutoRefreshCheckBox().Checked Then
			AgFlag = 1
		Else
			AgFlag = 0
		End If
		
		If GetSelectAllCheckBox2().Checked Then
			BonusPoints = 1
		Else
			BonusPoints = 0
		End If
		
		기사인증_기사_text자료를변수로옮기기()
		
		
	End Sub
	
	
	''' <summary>
	''' Hiding the panel clears its three inputs, so old values don't stay hidden in them. DoEvents
	''' then handles pending window messages before the handler returns.
	''' </summary>
	Private Sub OnToggleDetailsMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		If GetCheckBox22().Checked Then
			
			GetPanel12().Visible = True
		Else
			GetPanel12().Visible = False
			GetComboBox14().Text = ""
			GetComboBox23().Text = ""
			GetTextBox13().Text = ""
			
			System.Windows.Forms.Application.DoEvents()
			
			
		End If
		
	End Sub
	
	
End Class
End Namespace
