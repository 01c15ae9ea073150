' Keystroke and focus handling for a card registration form. KeyUp handlers move focus from one
' split input box to the next once it holds enough characters, forming two chains: a business
' number followed by an address box, and two three-part phone numbers. The submit button stores a
' display mode in shared global state and then runs the KICC input check, while the cancel button
' closes the form. Keys that match entries in the resource string table are either rewritten with
' SendKeys, swallowed, or rejected with a beep.
Imports StringTable.StringTable

Namespace ZENNENO
Partial Public Class frm_카드접수_KICC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are declared WithEvents so that Handles clauses can bind to their events, but
    ''' none of them is named in a Handles clause in this file.
    ''' </summary>
    Friend WithEvents textBoxOne As System.Windows.Forms.TextBox
    Friend WithEvents businessNameBox As System.Windows.Forms.TextBox
    Friend WithEvents merchantIdLabel As System.Windows.Forms.Label
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents panelOne As System.Windows.Forms.Panel
    Friend WithEvents labelNine As System.Windows.Forms.Label
    Friend WithEvents corporateNumberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents residentNumberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents corporateNumberSuffixBox As System.Windows.Forms.TextBox
    Friend WithEvents corporateNumberLabel As System.Windows.Forms.Label
    Friend WithEvents emailBox As System.Windows.Forms.TextBox
    Friend WithEvents residentNumberRequiredLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' This handler is empty and has no Handles clause, so it runs only if something attaches it
    ''' with AddHandler. The same is true of the other empty handlers that follow.
    ''' </summary>
    Private Sub HandleFormLoadNoop(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleMaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)
    End Sub

    ''' <summary>
    ''' A form-level KeyPress receives keys typed into child controls only when the form's
    ''' KeyPreview is on. Both tests run on every key, each against a different table entry.
    ''' </summary>
    Private Sub HandleKeyPressSendKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = StringTable.StringTable.GetResourceString(1426596) Then
            ' SendKeys injects the table string into the control that currently has focus, as if
            ' the user had typed it.
            Call SendKeys.Send(StringTable.StringTable.GetResourceString(1426602))
        End If

        If e.KeyChar = StringTable.StringTable.GetResourceString(1426616) Then
            ' Setting Handled stops the matching character from reaching the control.
            e.Handled = True
        End If

    End Sub

    Private Sub HandlePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    Private Sub HandleNoopOne(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleNoopTwo(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' This public method has an empty body, so calling it from outside has no effect.
    ''' </summary>
    Public Sub 내용등록하기()

    End Sub

    Private Sub HandleCloseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancelButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Focus chain: txt_BOX1 to businessNumberPart2Box to businessNumberPart3Box to
    ''' businessAddressBox. Each step's threshold is the field's length minus one.
    ''' </summary>
    Private Sub HandleFieldOneKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles businessNumberPart1Box.KeyUp
        ' KeyUp fires after the text has been updated, so the length already includes the key just
        ' typed. Typing the third character gives a length of 3, which is greater than 2, and
        ' focus moves on. Pasted text that is already long enough moves focus on the next key
        ' release.
        If Len(txt_BOX1.Text) > 2 Then
            businessNumberPart2Box.Focus()
        End If
    End Sub
    Private Sub HandleFieldTwoKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles businessNumberPart2Box.KeyUp
        ' Focus moves once the box holds 2 characters, because 2 is greater than 1.
        If Len(businessNumberPart2Box.Text) > 1 Then
            businessNumberPart3Box.Focus()
        End If
    End Sub

    Private Sub HandleNoopThree(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleFieldThreeKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles businessNumberPart3Box.KeyUp
        ' Focus moves once the box holds 5 characters.
        If Len(businessNumberPart3Box.Text) > 4 Then
            businessAddressBox.Focus()
        End If
    End Sub

    Private Sub HandleNoopFour(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Second focus chain: mobilePart1Box, mobilePart2Box, mobilePart3Box, m_txtbox8,
    ''' emergencyMobilePart2Box, emergencyMobilePart3Box, then m_txtbox11.
    ''' </summary>
    Private Sub HandleFieldFourKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mobilePart1Box.KeyUp
        ' Typing the third digit gives a length of 3, which is greater than 2, and focus jumps to
        ' the middle part.
        If Len(mobilePart1Box.Text) > 2 Then
            mobilePart2Box.Focus()
        End If
    End Sub

    Private Sub HandleNoopFive(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleFieldFiveKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mobilePart2Box.KeyUp
        ' Focus moves once the box holds 4 characters, because 4 is greater than 3.
        If Len(mobilePart2Box.Text) > 3 Then
            mobilePart3Box.Focus()
        End If
    End Sub
    Private Sub HandleFieldSixKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mobilePart3Box.KeyUp
        If Len(mobilePart3Box.Text) > 3 Then
            m_txtbox8.Focus()
        End If
    End Sub

    Private Sub HandleFieldSevenKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles emergencyMobilePart1Box.KeyUp
        ' The event comes from emergencyMobilePart1Box, but the length that is tested is the one
        ' of m_txtbox8.
        If Len(m_txtbox8.Text) > 2 Then
            emergencyMobilePart2Box.Focus()
        End If
    End Sub

    Private Sub HandleFieldEightKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles emergencyMobilePart2Box.KeyUp
        If Len(emergencyMobilePart2Box.Text) > 3 Then
            emergencyMobilePart3Box.Focus()
        End If
    End Sub

    Private Sub HandleFieldNineKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles emergencyMobilePart3Box.KeyUp
        ' This is the last step of the second chain: focus goes to m_txtbox11 once the box holds 4
        ' characters.
        If Len(emergencyMobilePart3Box.Text) > 3 Then
            m_txtbox11.Focus()
        End If
    End Sub

    Private Sub HandleValidateInput(ByVal sender As Object, ByVal e As System.EventArgs) Handles submitButton.Click
        ' The display mode is written to shared state before the check is called, so the value is
        ' already set when the check starts.
        AppGlobals.GlobalState.nDisplay = 5
        Call 자료변수입력점검_KICC()
    End Sub
    Private Sub HandleNoopSix(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub HandleOpenLink(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Process.Start hands the table string to the operating system, which opens it with
        ' whatever is associated with it. There is no Handles clause, so this runs only if it is
        ' wired elsewhere.
        System.Diagnostics.Process.Start(StringTable.StringTable.GetResourceString(1426622))
    End Sub

    Private Sub HandleNoopSeven(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleNoopEight(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleNoopNine(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleNoopTen(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleNoopEleven(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleKeyPressBeepFilter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' There are sixteen key comparisons joined with Or, which does not short-circuit. All
        ' sixteen table lookups therefore run on every key press, even after a match.
        If e.KeyChar = StringTable.StringTable.GetResourceString(1426770) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426776) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426782) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426788) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426794) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426800) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426806) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426812) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426818) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426824) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426830) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426836) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426842) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426848) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426854) Or e.KeyChar = StringTable.StringTable.GetResourceString(1426860) Then
            ' The beep gives audible feedback when a key is rejected.
            Beep()
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' This public method has an empty body.
    ''' </summary>
    Public Sub 카드_주소검색_결과처리()
    End Sub

    Private Sub HandleNoopTwelve(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainTabs.SelectedIndexChanged
        ' Only tabs 0 and 1 are handled. Any other index leaves the selection and the panel
        ' unchanged.
        Select Case mainTabs.SelectedIndex
            Case 0
                cardRegistrationPanel.Visible = True
                cardRegistrationCountLabel.Text = StringTable.StringTable.GetResourceString(1426866)
            Case 1
                ' Setting SelectedIndex back to 0 raises SelectedIndexChanged again, which runs
                ' Case 0. Choosing tab 1 therefore ends with tab 0 selected, the panel visible and
                ' the label reset.
                mainTabs.SelectedIndex = 0
        End Select
    End Sub

    ''' <summary>
    ''' This closes the form just like the cancel handler does, but it has no Handles clause.
    ''' </summary>
    Private Sub HandleCloseOther(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
End Namespace
