' Handles mouse clicks on a set of option buttons in this form. It reads a property of the clicked
' control, with the property name taken from a resource string, and matches the result against
' further resource strings. Each match flips one state value, mostly between 0 and 1, and then
' passes a button name and the new value to 해당버턴_설정하기. Most state lives in fields of the form, but
' two branches change values in AppGlobals.GlobalState, so their effect reaches beyond this form.
' Several flags can only be switched on after a text box is filled in or another flag is already
' on, so the order of clicks matters.
Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each branch works out the new state first and then reports it through 해당버턴_설정하기. The
    ''' branches that show a message and Return skip that call, so the stored value stays as it was.
    ''' </summary>
    Private Sub HandleButtonMouseClick(sender As Object, e As MouseEventArgs)
        ' CallByName is late bound, so a sender without the named property raises a runtime error
        ' instead of failing at compile time. The property value is converted with CStr before it
        ' is compared.
        Dim buttonName As String = CStr(CallByName(sender, StringTable.StringTable.GetResourceString(301208), CallType.Get))
        ' Select Case stops at the first case that matches. A name that matches no case changes no
        ' state and does not call 해당버턴_설정하기.
        Select Case buttonName
            ' Only this branch and the next pass buttonName itself to the setter. Every later
            ' branch passes a separate resource string as the name.
            Case StringTable.StringTable.GetResourceString(301220)
                ' Any GroupLabel that does not equal this string takes the Else path, including a
                ' value that was never set. That path stores the text from 301248 and reports
                ' state 1.
                If GroupLabel = StringTable.StringTable.GetResourceString(301236) Then
                    GroupLabel = StringTable.StringTable.GetResourceString(301242)
                    해당버턴_설정하기(buttonName, 0)
                Else
                    GroupLabel = StringTable.StringTable.GetResourceString(301248)
                    해당버턴_설정하기(buttonName, 1)
                End If
            Case StringTable.StringTable.GetResourceString(301254)
                ' This test, and the other "= 1" toggles below, treat every value except 1 as off.
                ' For example, 5 or -1 becomes 1 on the next click, and 1 becomes 0.
                If ButtonMode = 1 Then
                    ButtonMode = 0
                    해당버턴_설정하기(buttonName, ButtonMode)
                Else
                    ButtonMode = 1
                    해당버턴_설정하기(buttonName, ButtonMode)
                End If
            Case StringTable.StringTable.GetResourceString(301280)
                ' ButtonTexts must have at least 22 elements, or reading index 21 raises an
                ' IndexOutOfRangeException.
                If ButtonTexts(21) = StringTable.StringTable.GetResourceString(301302) Then
                    ButtonTexts(21) = StringTable.StringTable.GetResourceString(301308)
                    해당버턴_설정하기(StringTable.StringTable.GetResourceString(301314), 0)
                Else
                    ButtonTexts(21) = StringTable.StringTable.GetResourceString(301336)
                    해당버턴_설정하기(StringTable.StringTable.GetResourceString(301342), 1)
                End If
            Case StringTable.StringTable.GetResourceString(301364)
                If Area = 1 Then
                    Area = 0
                Else
                    Area = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301382), Area)
            Case StringTable.StringTable.GetResourceString(301400)
                If DefaultButtonKind = 1 Then
                    DefaultButtonKind = 0
                Else
                    DefaultButtonKind = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301422), DefaultButtonKind)
            Case StringTable.StringTable.GetResourceString(301444)
                If Channel = 1 Then
                    Channel = 0
                Else
                    Channel = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301466), Channel)
            Case StringTable.StringTable.GetResourceString(301488)
                If SecondButtonState = 1 Then
                    SecondButtonState = 0
                Else
                    SecondButtonState = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301512), SecondButtonState)
            Case StringTable.StringTable.GetResourceString(301536)
                If FirstButtonState = 1 Then
                    FirstButtonState = 0
                Else
                    FirstButtonState = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301558), FirstButtonState)
            Case StringTable.StringTable.GetResourceString(301580)
                If EighthToggleState = 1 Then
                    EighthToggleState = 0
                Else
                    EighthToggleState = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301608), EighthToggleState)
            ' Matching this name does nothing. No state changes and no setter call is made.
            Case StringTable.StringTable.GetResourceString(301636)
            Case StringTable.StringTable.GetResourceString(301672)
                ' This value is shared through AppGlobals.GlobalState, so flipping it here changes
                ' it for any other code that reads it.
                If AppGlobals.GlobalState.remainingTimeSort = 1 Then
                    AppGlobals.GlobalState.remainingTimeSort = 0
                Else
                    AppGlobals.GlobalState.remainingTimeSort = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301700), AppGlobals.GlobalState.remainingTimeSort)
            Case StringTable.StringTable.GetResourceString(301728)
                If AppGlobals.GlobalState.pastCallsFirst = 1 Then
                    AppGlobals.GlobalState.pastCallsFirst = 0
                Else
                    AppGlobals.GlobalState.pastCallsFirst = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301754), AppGlobals.GlobalState.pastCallsFirst)
            Case StringTable.StringTable.GetResourceString(301780)
                If EleventhToggleState = 1 Then
                    EleventhToggleState = 0
                Else
                    EleventhToggleState = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301802), EleventhToggleState)
            Case StringTable.StringTable.GetResourceString(301824)
                If Quota = 1 Then
                    Quota = 0
                Else
                    Quota = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301848), Quota)
            Case StringTable.StringTable.GetResourceString(301872)
                ' The first digit group of ChoicePanelState is left alone while the last digit
                ' moves between 0 and 1. For example, 11 becomes 10 and 12 becomes 11. An unlisted
                ' value such as 2 stays the same but is still passed to the setter.
                Select Case ChoicePanelState
                    Case 1
                        ChoicePanelState = 0
                    Case 11
                        ChoicePanelState = 10
                    Case 0
                        ChoicePanelState = 1
                    Case 10, 12
                        ChoicePanelState = 11
                End Select
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301892), ChoicePanelState)
            Case StringTable.StringTable.GetResourceString(301912)
                ' Clicking this button maps 2 to 0, 12 to 10, 0 to 2, and 10 or 11 to 12. Unlisted
                ' values stay as they are.
                Select Case ChoicePanelState
                    ' Combined with the button above: starting from 0, a click there gives 1, and
                    ' a click here then leaves 1 unchanged because 1 is not listed in this Select.
                    Case 2
                        ChoicePanelState = 0
                    Case 12
                        ChoicePanelState = 10
                    Case 0
                        ChoicePanelState = 2
                    Case 10, 11
                        ChoicePanelState = 12
                End Select
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301932), ChoicePanelState)
            Case StringTable.StringTable.GetResourceString(301952)
                ' AltChoicePanelState behaves like two independent switches. This button flips the
                ' 1 part (0↔1, 2↔3), and the next button flips the 2 part. For example, 3 becomes
                ' 2 here, and 2 then becomes 0 there. Values outside 0 to 3 are left unchanged.
                Select Case AltChoicePanelState
                    Case 0
                        AltChoicePanelState = 1
                    Case 1
                        AltChoicePanelState = 0
                    Case 2
                        AltChoicePanelState = 3
                    Case 3
                        AltChoicePanelState = 2
                End Select
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(301974), AltChoicePanelState)
            Case StringTable.StringTable.GetResourceString(301996)
                Select Case AltChoicePanelState
                    Case 0
                        AltChoicePanelState = 2
                    Case 1
                        AltChoicePanelState = 3
                    Case 2
                        AltChoicePanelState = 0
                    Case 3
                        AltChoicePanelState = 1
                End Select
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(302018), AltChoicePanelState)
            Case StringTable.StringTable.GetResourceString(302040)
                If ActiveFlag = 1 Then
                    ActiveFlag = 0
                Else
                    ActiveFlag = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(302066), ActiveFlag)
            Case StringTable.StringTable.GetResourceString(302092)
                If EighthPanelState = 1 Then
                    EighthPanelState = 0
                Else
                    EighthPanelState = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(302118), EighthPanelState)
            Case StringTable.StringTable.GetResourceString(302144)
                ' Turning ClassCode off needs no check. Turning it on requires a non-empty agency
                ' name, and Return leaves ClassCode at its old value.
                If ClassCode = 1 Then
                    ClassCode = 0
                Else
                    If AgencyNameTextBox.Text = "" Then
                        MsgBox(StringTable.StringTable.GetResourceString(302164), MsgBoxStyle.Critical)
                        Return
                    End If
                    ClassCode = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(302198), ClassCode)
            Case StringTable.StringTable.GetResourceString(302218)
                If IsExempt = 1 Then
                    IsExempt = 0
                Else
                    ' The checks run in order, so an empty agency name is reported before a
                    ' ClassCode of 0. IsExempt can only become 1 once ClassCode is already 1.
                    If AgencyNameTextBox.Text = "" Then
                        MsgBox(StringTable.StringTable.GetResourceString(302240), MsgBoxStyle.Critical)
                        Return
                    End If
                    If ClassCode = 0 Then
                        MsgBox(StringTable.StringTable.GetResourceString(302274), MsgBoxStyle.Critical)
                        Return
                    End If
                    IsExempt = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(302316), IsExempt)
            Case StringTable.StringTable.GetResourceString(302338)
                If IsBlocked = 1 Then
                    IsBlocked = 0
                Else
                    ' As with ClassCode, only switching IsBlocked on is guarded, here by a
                    ' non-empty block reason.
                    If BlockReasonTextBox.Text = "" Then
                        MsgBox(StringTable.StringTable.GetResourceString(302362), MsgBoxStyle.Critical)
                        Return
                    End If
                    IsBlocked = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(302414), IsBlocked)
            Case StringTable.StringTable.GetResourceString(302438)
                If FourthSaveFlag = 1 Then
                    FourthSaveFlag = 0
                Else
                    ' FourthSaveFlag depends on both a block reason and IsBlocked already being
                    ' on. Clearing IsBlocked later does not reset this flag.
                    If BlockReasonTextBox.Text = "" Then
                        MsgBox(StringTable.StringTable.GetResourceString(302464), MsgBoxStyle.Critical)
                        Return
                    End If
                    If IsBlocked = 0 Then
                        MsgBox(StringTable.StringTable.GetResourceString(302516), MsgBoxStyle.Critical)
                        Return
                    End If
                    FourthSaveFlag = 1
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(302564), FourthSaveFlag)
            Case StringTable.StringTable.GetResourceString(302590)
                ' A state of 0 means "not set". Any nonzero value is cleared to 0 by the Else
                ' branch. Unlike the branches above, the rejected-input path shows a message
                ' without Return, so the setter is still called with 0.
                If FourthButtonState = 0 Then
                    If SixthNumberInput.TextNoComma = StringTable.StringTable.GetResourceString(302618) Then
                        MsgBox(StringTable.StringTable.GetResourceString(302624), MsgBoxStyle.Critical)
                    Else
                        ' Fix truncates toward zero before CInt converts the value, so "12.7"
                        ' gives 12 and "-3.9" gives -3. Text that is not a number raises an
                        ' InvalidCastException, and a value outside the Integer range raises an
                        ' OverflowException. If the input is "0", the state stays 0, so the next
                        ' click reads the input again.
                        FourthButtonState = CInt(Fix(SixthNumberInput.TextNoComma))
                    End If
                Else
                    FourthButtonState = 0
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(302664), FourthButtonState)
            Case StringTable.StringTable.GetResourceString(302692)
                If AmountLimit = 0 Then
                    If GetAmountInput.TextNoComma = StringTable.StringTable.GetResourceString(302720) Then
                        MsgBox(StringTable.StringTable.GetResourceString(302726), MsgBoxStyle.Critical)
                    Else
                        ' The same conversion rules apply as for FourthButtonState. The
                        ' whole-number part of GetAmountInput becomes AmountLimit, and entering 0
                        ' leaves the limit unset.
                        AmountLimit = CInt(Fix(GetAmountInput.TextNoComma))
                    End If
                Else
                    AmountLimit = 0
                End If
                해당버턴_설정하기(StringTable.StringTable.GetResourceString(302766), AmountLimit)
        End Select
    End Sub

End Class
End Namespace
