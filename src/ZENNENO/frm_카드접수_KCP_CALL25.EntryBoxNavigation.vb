' Drives keyboard entry on the KCP card-intake form. KeyUp handlers move focus to the next box
' once a segmented field has taken its full count of characters, forming a fixed chain through the
' card, amount, business-number and phone boxes. A form-level KeyPress filter replaces or swallows
' keys that match string-table entries. DBconnection2 builds the second server's address and port
' from string-table pieces, stores them in shared GlobalState and registers them with Server02.
' The buttons hand off to the input checks, and the KCP submit path sets _lstr예약구분 before its
' check runs.
Namespace ZENNENO
Partial Public Class frm_카드접수_KCP_CALL25
    Inherits System.Windows.Forms.Form

    Private Sub OnResultLabelClick(sender As Object, e As EventArgs) Handles Label46.Click

    End Sub

    Private Sub OnMaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub


    ''' <summary>
    ''' Keys are compared with string-table entries rather than literals. One match is replaced by
    ''' sending another key sequence through SendKeys. A second match is consumed by setting
    ''' Handled, so the control never receives it. Any other key passes through unchanged.
    ''' </summary>
    Private Sub FilterAmountKeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = StringTable.StringTable.GetResourceString(1416638) Then
            SendKeys.Send(StringTable.StringTable.GetResourceString(1416644))
        End If


        If e.KeyChar = StringTable.StringTable.GetResourceString(1416658) Then
            e.Handled = True
        End If

    End Sub

    Private Sub OnValidateInputClick(sender As Object, e As EventArgs) Handles ValidateInputButton.Click
        자료변수입력점검()
    End Sub

    ''' <summary>
    ''' Assembles connection details from string-table fragments and hands them to Server02. The
    ''' globals are written before SetServer is called, so the IP and port passed to it are the same
    ''' values other code reads from GlobalState.
    ''' </summary>
    Public Sub DBconnection2()

        Dim serverIPSource1
        Dim serverIPSource2
        Dim ipPart1
        Dim ipPart2
        Dim ipPart3
        Dim portPart1
        Dim portPart2
        Dim portPart3
        Dim portPart4
        Dim DevicePortNO As Integer = 1433
        Dim ID As String
        Dim PassWord As String
        Dim serverIP As String = StringTable.StringTable.GetResourceString(1416664)

        serverIPSource1 = StringTable.StringTable.GetResourceString(1416672)
        serverIPSource2 = StringTable.StringTable.GetResourceString(1416700)
        Dim portNumber As String = StringTable.StringTable.GetResourceString(1416720) & Mid(serverIPSource2, 7, 4)
        ID = StringTable.StringTable.GetResourceString(1416732)

        ' The value built here is replaced below by global_conPort2, and only that later value
        ' reaches SetServer.
        portNumber = Mid(serverIPSource1, 5, 4) & Mid(serverIPSource2, 1, 4)

        AppGlobals.GlobalState.global_DBPort = 1433
        AppGlobals.GlobalState.global_conIP2 = ""

        ipPart1 = StringTable.StringTable.GetResourceString(1416748)
        ipPart2 = StringTable.StringTable.GetResourceString(1416756)
        ipPart3 = StringTable.StringTable.GetResourceString(1416764)
        ' The three fragments are joined in order with nothing inserted between them, and the
        ' result becomes serverIP.
        AppGlobals.GlobalState.global_conIP2 = ipPart1 & ipPart2 & ipPart3

        serverIP = AppGlobals.GlobalState.global_conIP2

        portPart1 = StringTable.StringTable.GetResourceString(1416774)
        portPart2 = StringTable.StringTable.GetResourceString(1416786)
        portPart3 = StringTable.StringTable.GetResourceString(1416802)
        portPart4 = StringTable.StringTable.GetResourceString(1416816)
        ' The four port fragments are joined the same way; global_DBPort keeps the numeric 1433
        ' separately.
        AppGlobals.GlobalState.global_conPort2 = portPart1 & portPart2 & portPart3 & portPart4

        portNumber = AppGlobals.GlobalState.global_conPort2

        PassWord = StringTable.StringTable.GetResourceString(1416826)

        ' DevicePortNO (1433) is passed as its own argument, apart from portNumber, which is the
        ' string assembled from four pieces.
        DataAccess2.ServerRegistry.Server02.SetServer(serverIP, portNumber, ID, PassWord, DevicePortNO)


    End Sub

    Private Sub OnFooterPaint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub OnFooterLoad(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Each KeyUp handler is one link in the auto-advance chain. KeyUp fires after the character is
    ''' already in the box, so "&gt; 2" jumps as soon as the third character is typed; for example,
    ''' typing "123" moves focus on the "3".
    ''' </summary>
    Private Sub AdvanceFromInputBox(sender As Object, e As KeyEventArgs) Handles KeyInputBox1.KeyUp
        If Len(GetKeyInputBox1.Text) > 2 Then
            GetKeyInputBox2.Focus()
        End If
    End Sub

    Private Sub AdvanceFromEntryBox1(sender As Object, e As KeyEventArgs) Handles KeyInputBox2.KeyUp
        If Len(GetKeyInputBox2.Text) > 1 Then
            GetSecondPartInput.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The chain order is not the screen order. After this five-character segment, focus goes to
    ''' GetKeyInputBox5, then GetPlainTextBox2, then GetAmountInput, and back to GetKeyInputBox3
    ''' before it reaches the card-number box.
    ''' </summary>
    Private Sub AdvanceFromEntryBox2(sender As Object, e As KeyEventArgs) Handles EntryTextBox2.KeyUp
        If Len(GetSecondPartInput.Text) > 4 Then
            GetKeyInputBox5.Focus()
        End If
    End Sub

    Private Sub AdvanceFromEntryBox3(sender As Object, e As KeyEventArgs) Handles KeyInputBox3.KeyUp
        If Len(GetKeyInputBox3.Text) > 2 Then
            GetKeyInputBox4.Focus()
        End If
    End Sub
    Private Sub AdvanceFromEntryBox4(sender As Object, e As KeyEventArgs) Handles KeyInputBox4.KeyUp
        If Len(GetKeyInputBox4.Text) > 3 Then
            GetFifthPartInput.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Four characters in GetFifthPartInput hand focus to GetCardNumberInput, which closes the
    ''' first run of the chain.
    ''' </summary>
    Private Sub AdvanceFromEntryBox5(sender As Object, e As KeyEventArgs) Handles EntryTextBox3.KeyUp
        If Len(GetFifthPartInput.Text) > 3 Then
            GetCardNumberInput.Focus()
        End If
    End Sub

    Private Sub AdvanceFromEntryBox6(sender As Object, e As KeyEventArgs) Handles KeyInputBox5.KeyUp
        If Len(GetKeyInputBox5.Text) > 2 Then
            GetPlainTextBox2.Focus()
        End If
    End Sub
    Private Sub AdvanceFromEntryBox7(sender As Object, e As KeyEventArgs) Handles PlainTextBox2.KeyUp
        If Len(GetPlainTextBox2.Text) > 3 Then
            GetAmountInput.Focus()
        End If
    End Sub
    Private Sub AdvanceFromEntryBox8(sender As Object, e As KeyEventArgs) Handles AmountInput.KeyUp
        If Len(GetAmountInput.Text) > 3 Then
            GetKeyInputBox3.Focus()
        End If
    End Sub


    ''' <summary>
    ''' KeyPress runs before the typed character is added to the text. This handler therefore fires
    ''' when the box already holds six characters and a seventh key is pressed. The KeyUp handler
    ''' below normally moves focus first, at six characters.
    ''' </summary>
    Private Sub AdvanceFromEntryBox9(sender As Object, e As KeyPressEventArgs) Handles CardNumberInput.KeyPress
        If Len(GetCardNumberInput.Text) = 6 Then
            GetEntryTextBox1.Focus()
        End If

    End Sub
    Private Sub AdvanceFromEntryBox10(sender As Object, e As KeyEventArgs) Handles CardNumberInput.KeyUp
        If Len(GetCardNumberInput.Text) > 5 Then
            GetEntryTextBox1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Copies on every key release, so the target matches GetEntryTextBox1 after any key, including
    ''' deletions.
    ''' </summary>
    Private Sub CopyEntryBox10ToRemark(sender As Object, e As KeyEventArgs) Handles EntryTextBox1.KeyUp
        GetCopyTargetTextBox.Text = GetEntryTextBox1.Text
    End Sub
    Private Sub OnRemarkLoad(sender As Object, e As EventArgs)

    End Sub

    Public Sub 내용등록하기()

    End Sub

    Private Sub OnCloseClick(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The business-number segments advance at 3, 2 and 5 characters and end on GetTextBox10.
    ''' </summary>
    Private Sub AdvanceFromEntryBox11(sender As Object, e As KeyEventArgs) Handles KcpBusinessNumberPart1TextBox.KeyUp
        If Len(GetKcpBusinessNumberPart1TextBox.Text) > 2 Then
            GetKcpBusinessNumberPart2Input.Focus()
        End If
    End Sub

    Private Sub AdvanceFromEntryBox12(sender As Object, e As KeyEventArgs) Handles KcpBusinessNumberPart2Input.KeyUp
        If Len(GetKcpBusinessNumberPart2Input.Text) > 1 Then
            GetKcpBusinessNumberPart3Input.Focus()
        End If
    End Sub

    Private Sub OnAgreeLoad(sender As Object, e As EventArgs)

    End Sub

    Private Sub AdvanceFromEntryBox13(sender As Object, e As KeyEventArgs) Handles KcpBusinessNumberPart3Input.KeyUp
        If Len(GetKcpBusinessNumberPart3Input.Text) > 4 Then
            GetTextBox10.Focus()
        End If
    End Sub

    Private Sub OnPrintLoad(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The phone and mobile segments advance at 3, 4 and 4 characters each, and the last mobile
    ''' segment hands focus to GetTextBox9.
    ''' </summary>
    Private Sub AdvanceFromEntryBox14(sender As Object, e As KeyEventArgs) Handles KcpPhonePart1TextBox.KeyUp
        If Len(GetKcpPhonePart1TextBox.Text) > 2 Then
            GetKcpPhonePart2TextBox.Focus()
        End If
    End Sub

    Private Sub OnRemarkChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub AdvanceFromEntryBox15(sender As Object, e As KeyEventArgs) Handles KcpPhonePart2TextBox.KeyUp
        If Len(GetKcpPhonePart2TextBox.Text) > 3 Then
            GetKcpPhonePart3TextBox.Focus()
        End If
    End Sub
    Private Sub AdvanceFromEntryBox16(sender As Object, e As KeyEventArgs) Handles KcpPhonePart3TextBox.KeyUp
        If Len(GetKcpPhonePart3TextBox.Text) > 3 Then
            GetKcpMobilePart1TextBox.Focus()
        End If
    End Sub
    Private Sub AdvanceFromEntryBox17(sender As Object, e As KeyEventArgs) Handles KcpMobilePart1TextBox.KeyUp
        If Len(GetKcpMobilePart1TextBox.Text) > 2 Then
            GetKcpMobilePart2TextBox.Focus()
        End If
    End Sub
    Private Sub AdvanceFromEntryBox18(sender As Object, e As KeyEventArgs) Handles KcpMobilePart2TextBox.KeyUp
        If Len(GetKcpMobilePart2TextBox.Text) > 3 Then
            GetKcpMobilePart3TextBox.Focus()
        End If
    End Sub

    Private Sub AdvanceFromEntryBox19(sender As Object, e As KeyEventArgs) Handles KcpMobilePart3TextBox.KeyUp
        If Len(GetKcpMobilePart3TextBox.Text) > 3 Then
            GetTextBox9.Focus()
        End If
    End Sub

    Private Sub OnSubmitClick(sender As Object, e As EventArgs) Handles KcpSubmitButton.Click
        ' The flag is set before the call, so it is already 5 whenever 자료변수입력점검_KCP runs from this
        ' button. The ValidateInputButton path calls 자료변수입력점검 and leaves the flag untouched.
        AppGlobals.GlobalState._lstr예약구분 = 5
        자료변수입력점검_KCP()
    End Sub

End Class
End Namespace
