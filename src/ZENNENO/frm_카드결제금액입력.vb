' Collects a card payment amount from an on-screen number pad and a delivery delay choice from a
' set of minute options, and exchanges both with the rest of the program through
' AppGlobals.GlobalState. On Load the form copies the delay settings from GlobalState, enables or
' disables options by level through 지연시간표시하기, and may preselect one with 초기배달시간선택 depending on
' InitialMode. The confirm and cancel buttons write IsConfirmed and PaymentAmount back to
' GlobalState and close the form, so the caller reads the result there after the form closes. Each
' minute option stores the choice in GlobalState when picked, and every option except the
' immediate one then notifies the order form.
Namespace ZENNENO
Public Class frm_카드결제금액입력

    ''' <summary>
    ''' Form-local copy of GlobalState.DelayEnabled, reloaded in Load. When False, 지연시간표시하기 takes
    ''' its level-based branch, and each delay handler copies it back to GlobalState unchanged.
    ''' </summary>
    Private isDelayEnabled As Boolean
    ''' <summary>
    ''' Becomes True once any delay option handler runs and is mirrored into
    ''' GlobalState.DelayChosen; otherwise Load reloads it from that global.
    ''' </summary>
    Private isDelayChosen As Boolean
    ''' <summary>
    ''' Last chosen delay in minutes. Load reloads it from GlobalState.SavedDelay, and each option
    ''' handler sets it to that option's minutes.
    ''' </summary>
    Private savedDelayMinutes As Integer
    Private reservedDelayMinutes As Integer
    ''' <summary>
    ''' Minute value of the current option. It is the option's own value (1 for immediate) or, after
    ''' 초기배달시간선택, the upper bound of the bucket the input fell into.
    ''' </summary>
    Private selectedDelayMinutes As Integer

    Public Sub New()

        ' These defaults are set before the designer code runs; Load replaces all three from
        ' GlobalState before they are used.
        isDelayEnabled = True
        isDelayChosen = False
        savedDelayMinutes = 0
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub


    Private Sub frm_카드결제금액입력_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Runs each time the form becomes active, so keyboard input goes to the amount box even
        ' after focus moved elsewhere.
        AmountInput.Focus()
    End Sub

    Private Sub frm_카드결제금액입력_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Focus moves off the amount box before it is cleared. When the box held text, clearing it
        ' raises TextChanged, which disables Confirm again in prepaid mode.
        Me.Focus()
        NumberPadPanel.Visible = False
        AmountInput.Text = ""
    End Sub

    Private Sub DigitButton_Click(sender As Object, e As EventArgs) Handles Digit7Button.Click, Digit9Button.Click, Digit000Button.Click, Digit0Button.Click, Digit1Button.Click, Digit2Button.Click, Digit3Button.Click, Digit4Button.Click, Digit5Button.Click, Digit6Button.Click, Digit8Button.Click
        ' Appends the pressed button's caption to the comma-free text, so the 000 button adds
        ' three zeros at once; for example, 12 followed by 000 gives 12000. The caption is read
        ' from sender through late binding.
        AmountInput.Text = AmountInput.TextNoComma.Trim & sender.text
    End Sub
    Private Sub BackspaceButton_Click(sender As Object, e As EventArgs) Handles BackspaceButton.Click
        ' Drops one trailing digit from the comma-free text. A single remaining digit clears the
        ' box, and an empty box is left as is; for example, 1205 becomes 120.
        If Len(AmountInput.TextNoComma) > 0 Then
            If Len(AmountInput.TextNoComma) = 1 Then
                AmountInput.Text = ""
            Else
                AmountInput.Text = Mid(AmountInput.TextNoComma.Trim, 1, Len(AmountInput.TextNoComma) - 1)
            End If
        End If
    End Sub

    Private Sub ConfirmAmount(sender As Object, e As EventArgs)
        AppGlobals.GlobalState.IsConfirmed = True
        AppGlobals.GlobalState.PaymentAmount = Val(AmountInput.TextNoComma)
        화면원래대로돌리기()
        Me.Close()

    End Sub

    Private Sub ConfirmPaymentButton_Click(sender As Object, e As EventArgs) Handles ConfirmPaymentButton.Click
        ' The amount is parsed with Val, so an empty box yields 0. IsConfirmed and PaymentAmount
        ' are the results the caller reads, and both are set before Close.
        AppGlobals.GlobalState.IsConfirmed = True
        AppGlobals.GlobalState.PaymentAmount = Val(AmountInput.TextNoComma)
        화면원래대로돌리기()
        Me.Close()
    End Sub
    Private Sub CancelPaymentButton_Click(sender As Object, e As EventArgs) Handles CancelPaymentButton.Click
        ' Cancel reports not confirmed and zeroes the amount, overwriting any earlier value.
        AppGlobals.GlobalState.IsConfirmed = False
        AppGlobals.GlobalState.PaymentAmount = 0
        화면원래대로돌리기()
        Me.Close()
    End Sub
    Private Sub CancelAmount(sender As Object, e As EventArgs) Handles HelperButton.Click
        ' The helper button cancels in exactly the same way as the cancel button.
        AppGlobals.GlobalState.IsConfirmed = False
        AppGlobals.GlobalState.PaymentAmount = 0
        화면원래대로돌리기()
        Me.Close()
    End Sub
    Public Sub 화면원래대로돌리기()

    End Sub

    Private Sub AmountInput_TextChanged(sender As Object, e As EventArgs) Handles AmountInput.TextChanged

        ' Only prepaid mode gates Confirm by amount. In other modes this handler leaves the button
        ' enabled, as Load set it.
        If AppGlobals.GlobalState.PrepaidMode = 1 Then
            ' Confirm is enabled only for an amount above 100. For example, typing 101 enables
            ' it, and backspacing to 10 disables it again.
            If Val(AmountInput.TextNoComma) > 100 Then
                ConfirmPaymentButton.Enabled = True
            Else
                ConfirmPaymentButton.Enabled = False
            End If
        End If
    End Sub
    Private Sub SkipForDayCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles SkipForDayCheckBox.CheckedChanged
        ' Mirrors the box straight into GlobalState.SkipForDay on every change, so the value is
        ' written even if the payment is later cancelled.
        If SkipForDayCheckBox.Checked = True Then
            AppGlobals.GlobalState.SkipForDay = True
        Else
            AppGlobals.GlobalState.SkipForDay = False
        End If
    End Sub
    Private Sub GrowHeight(sender As Object, e As EventArgs)
        Me.Height = Me.Height + 10
    End Sub

    Public Sub 지연시간표시하기()
        ' The level gating applies only when DelayLevel is above 0 or delay is disabled; otherwise
        ' the else branch enables all eight minute options. Delay50Radio is never touched here, so
        ' it keeps whatever Enabled state it had.
        If AppGlobals.GlobalState.DelayLevel > 0 Or isDelayEnabled = False Then
            ' All options are enabled first so that the Select below only has to disable the ones
            ' shorter than the current level. A sum outside 1 to 59 leaves them all enabled.
            ImmediateDelayRadio.Enabled = True
            Delay5Radio.Enabled = True
            Delay10Radio.Enabled = True
            Delay15Radio.Enabled = True
            Delay20Radio.Enabled = True
            Delay25Radio.Enabled = True
            Delay30Radio.Enabled = True
            Delay40Radio.Enabled = True

            ' Uses DelayLevel plus BaseDelayLevel, and each range disables the options below its
            ' lower bound. For example, a sum of 12 falls in 11 To 15, which disables immediate, 5
            ' and 10 and leaves 15 and up selectable.
            Select Case AppGlobals.GlobalState.DelayLevel + AppGlobals.GlobalState.BaseDelayLevel
                Case 1 To 5
                    ' In the lowest range only immediate can be blocked, and only when delay is
                    ' disabled.
                    If isDelayEnabled = True Then
                        ImmediateDelayRadio.Enabled = True
                    Else
                        ImmediateDelayRadio.Enabled = False
                    End If

                Case 6 To 10
                    ImmediateDelayRadio.Enabled = False
                    Delay5Radio.Enabled = False

                Case 11 To 15
                    ImmediateDelayRadio.Enabled = False
                    Delay10Radio.Enabled = False
                    Delay5Radio.Enabled = False

                Case 16 To 20
                    ImmediateDelayRadio.Enabled = False
                    Delay10Radio.Enabled = False
                    Delay5Radio.Enabled = False
                    Delay15Radio.Enabled = False

                Case 21 To 25
                    ImmediateDelayRadio.Enabled = False
                    Delay10Radio.Enabled = False
                    Delay15Radio.Enabled = False
                    Delay20Radio.Enabled = False
                    Delay5Radio.Enabled = False

                Case 26 To 30
                    ImmediateDelayRadio.Enabled = False
                    Delay10Radio.Enabled = False
                    Delay15Radio.Enabled = False
                    Delay20Radio.Enabled = False
                    Delay25Radio.Enabled = False
                    Delay5Radio.Enabled = False

                Case 31 To 40
                    ImmediateDelayRadio.Enabled = False
                    Delay10Radio.Enabled = False
                    Delay15Radio.Enabled = False
                    Delay20Radio.Enabled = False
                    Delay25Radio.Enabled = False
                    Delay30Radio.Enabled = False
                    Delay5Radio.Enabled = False

                Case 41 To 59
                    ImmediateDelayRadio.Enabled = False
                    Delay10Radio.Enabled = False
                    Delay15Radio.Enabled = False
                    Delay20Radio.Enabled = False
                    Delay25Radio.Enabled = False
                    Delay30Radio.Enabled = False
                    Delay40Radio.Enabled = False
                    Delay5Radio.Enabled = False

            End Select
        Else
            ImmediateDelayRadio.Enabled = True
            Delay10Radio.Enabled = True
            Delay15Radio.Enabled = True
            Delay20Radio.Enabled = True
            Delay25Radio.Enabled = True
            Delay30Radio.Enabled = True
            Delay40Radio.Enabled = True
            Delay5Radio.Enabled = True
        End If

    End Sub

    Private Sub frm_카드결제금액입력_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Read before 지연시간표시하기 because that method branches on it.
        isDelayEnabled = AppGlobals.GlobalState.DelayEnabled

        지연시간표시하기()
        ' InitialMode picks the preselection: 1 uses the summed level, 2 the saved delay, and 3
        ' the default delay after copying it into GlobalState.SavedDelay. A value of 4, or any
        ' other value, preselects nothing.
        Select Case AppGlobals.GlobalState.InitialMode
            Case 1
                isDelayChosen = AppGlobals.GlobalState.DelayChosen
                savedDelayMinutes = AppGlobals.GlobalState.SavedDelay
                isDelayEnabled = AppGlobals.GlobalState.DelayEnabled
                초기배달시간선택(AppGlobals.GlobalState.BaseDelayLevel + AppGlobals.GlobalState.DelayLevel)
                ' Replaces the bucket value that 초기배달시간선택 just stored with the saved minutes.
                selectedDelayMinutes = savedDelayMinutes
            Case 2
                isDelayChosen = AppGlobals.GlobalState.DelayChosen
                savedDelayMinutes = AppGlobals.GlobalState.SavedDelay
                초기배달시간선택(savedDelayMinutes)
                selectedDelayMinutes = savedDelayMinutes
            Case 3
                isDelayChosen = AppGlobals.GlobalState.DelayChosen
                AppGlobals.GlobalState.SavedDelay = AppGlobals.GlobalState.DefaultDelay
                savedDelayMinutes = AppGlobals.GlobalState.SavedDelay
                isDelayEnabled = AppGlobals.GlobalState.DelayEnabled
                초기배달시간선택(AppGlobals.GlobalState.DefaultDelay)
                selectedDelayMinutes = savedDelayMinutes
            Case 4
        End Select
        ' Reloads all three fields from GlobalState in every mode, which picks up anything the
        ' immediate option's handler wrote during preselection.
        isDelayChosen = AppGlobals.GlobalState.DelayChosen
        savedDelayMinutes = AppGlobals.GlobalState.SavedDelay
        isDelayEnabled = AppGlobals.GlobalState.DelayEnabled

        ' In prepaid mode Confirm starts disabled, and AmountInput_TextChanged enables it once the
        ' amount exceeds 100.
        If AppGlobals.GlobalState.PrepaidMode = 1 Then
            ConfirmPaymentButton.Enabled = False
        Else
            ConfirmPaymentButton.Enabled = True
        End If

        Select Case AppGlobals.GlobalState.InitialMode
            Case 1
            Case 2
            Case 3
            Case 4
        End Select

        ' The pad is shown and the box cleared here, and FormClosing hides and clears them again.
        NumberPadPanel.Visible = True
        Me.Focus()
        AmountInput.Text = ""
        AmountInput.Focus()
        ' Starts unconfirmed, so closing the form without the confirm button reports not confirmed
        ' and leaves PaymentAmount as it was.
        AppGlobals.GlobalState.IsConfirmed = False
    End Sub

    ''' <summary>
    ''' Maps a minute value to the option whose bucket contains it and stores that bucket's upper
    ''' bound; for example, 12 checks the 15-minute option and stores 15. Values below 1 or above 59
    ''' check nothing and leave selectedDelayMinutes unchanged. Setting Checked from code raises no
    ''' Click, so only the immediate option's CheckedChanged handler writes GlobalState here.
    ''' </summary>
    Public Sub 초기배달시간선택(ByVal I제한시간 As Integer)
        Select Case I제한시간
            Case 1
                ImmediateDelayRadio.Checked = True
                selectedDelayMinutes = 1
            Case 2 To 5
                Delay5Radio.Checked = True
                selectedDelayMinutes = 5
            Case 6 To 10
                Delay10Radio.Checked = True
                selectedDelayMinutes = 10
            Case 11 To 15
                Delay15Radio.Checked = True
                selectedDelayMinutes = 15
            Case 16 To 20
                Delay20Radio.Checked = True
                selectedDelayMinutes = 20
            Case 21 To 25
                Delay25Radio.Checked = True
                selectedDelayMinutes = 25
            Case 26 To 30
                Delay30Radio.Checked = True
                selectedDelayMinutes = 30
            Case 31 To 40
                Delay40Radio.Checked = True
                selectedDelayMinutes = 40
            Case 41 To 59
                Delay50Radio.Checked = True
                selectedDelayMinutes = 50
        End Select
    End Sub


    ''' <summary>
    ''' This runs on CheckedChanged, so it also fires when set from code and when another option
    ''' unchecks it; an uncheck writes nothing. Unlike the minute options, it does not notify the
    ''' order form.
    ''' </summary>
    Private Sub ImmediateDelayRadio_CheckedChanged(sender As Object, e As EventArgs) Handles ImmediateDelayRadio.CheckedChanged
        If ImmediateDelayRadio.Checked = False Then Exit Sub
        selectedDelayMinutes = 1
        지연시간표시하기()
        selectedDelayMinutes = 1
        isDelayChosen = True
        savedDelayMinutes = selectedDelayMinutes
        AppGlobals.GlobalState.SelectedDelay = 1
        AppGlobals.GlobalState.DelayChanged = True
        AppGlobals.GlobalState.DelayChosen = isDelayChosen
        ' isDelayEnabled is only assigned in the constructor and Load, so this writes back the
        ' value Load read.
        AppGlobals.GlobalState.DelayEnabled = isDelayEnabled
        ' Storing 1 as DefaultDelay makes InitialMode 3 preselect immediate the next time the form
        ' loads.
        AppGlobals.GlobalState.DefaultDelay = 1
    End Sub


    Private Sub Delay5Radio_Click(sender As Object, e As EventArgs) Handles Delay5Radio.Click
        ' Handles Click, which setting Checked from code does not raise, so preselection by
        ' 초기배달시간선택 never reaches this handler. It writes the choice to GlobalState as
        ' SelectedDelay, DefaultDelay and DelayChosen, then notifies the order form.
        selectedDelayMinutes = 5
        지연시간표시하기()
        selectedDelayMinutes = 5
        isDelayChosen = True
        savedDelayMinutes = selectedDelayMinutes
        AppGlobals.GlobalState.SelectedDelay = 5
        AppGlobals.GlobalState.DelayChanged = True
        AppGlobals.GlobalState.DelayChosen = isDelayChosen
        AppGlobals.GlobalState.DelayEnabled = isDelayEnabled
        AppGlobals.GlobalState.DefaultDelay = 5
        ' My.Forms returns the order form's default instance and creates one if none exists. The
        ' call follows every GlobalState write, so the notified form can read the new values.
        My.Forms.frm_4_대리점주문_201803_통합.외부에서_지연시간선택()
    End Sub


    ''' <summary>
    ''' Follows the same steps as the 5-minute handler, using 10 minutes.
    ''' </summary>
    Private Sub Delay10Radio_Click(sender As Object, e As EventArgs) Handles Delay10Radio.Click
        selectedDelayMinutes = 10
        지연시간표시하기()
        selectedDelayMinutes = 10
        isDelayChosen = True
        savedDelayMinutes = selectedDelayMinutes
        AppGlobals.GlobalState.SelectedDelay = 10
        AppGlobals.GlobalState.DelayChanged = True
        AppGlobals.GlobalState.DelayChosen = isDelayChosen
        AppGlobals.GlobalState.DelayEnabled = isDelayEnabled
        AppGlobals.GlobalState.DefaultDelay = 10
        My.Forms.frm_4_대리점주문_201803_통합.외부에서_지연시간선택()
    End Sub


    Private Sub Delay15Radio_Click(sender As Object, e As EventArgs) Handles Delay15Radio.Click
        selectedDelayMinutes = 15
        지연시간표시하기()
        selectedDelayMinutes = 15
        isDelayChosen = True
        savedDelayMinutes = selectedDelayMinutes
        AppGlobals.GlobalState.SelectedDelay = 15
        AppGlobals.GlobalState.DelayChanged = True
        AppGlobals.GlobalState.DelayChosen = isDelayChosen
        AppGlobals.GlobalState.DelayEnabled = isDelayEnabled
        AppGlobals.GlobalState.DefaultDelay = 15
        My.Forms.frm_4_대리점주문_201803_통합.외부에서_지연시간선택()
    End Sub


    Private Sub Delay20Radio_Click(sender As Object, e As EventArgs) Handles Delay20Radio.Click
        selectedDelayMinutes = 20
        지연시간표시하기()
        selectedDelayMinutes = 20
        isDelayChosen = True
        savedDelayMinutes = selectedDelayMinutes
        ' DefaultDelay is written first here, but every write still comes before the notification,
        ' so the different order changes nothing.
        AppGlobals.GlobalState.DefaultDelay = 20
        AppGlobals.GlobalState.SelectedDelay = 20
        AppGlobals.GlobalState.DelayChanged = True
        AppGlobals.GlobalState.DelayChosen = isDelayChosen
        AppGlobals.GlobalState.DelayEnabled = isDelayEnabled
        My.Forms.frm_4_대리점주문_201803_통합.외부에서_지연시간선택()
    End Sub

    Private Sub Delay25Radio_Click(sender As Object, e As EventArgs) Handles Delay25Radio.Click
        selectedDelayMinutes = 25
        지연시간표시하기()
        selectedDelayMinutes = 25
        isDelayChosen = True
        savedDelayMinutes = selectedDelayMinutes
        AppGlobals.GlobalState.SelectedDelay = 25
        AppGlobals.GlobalState.DelayChanged = True
        AppGlobals.GlobalState.DelayChosen = isDelayChosen
        AppGlobals.GlobalState.DelayEnabled = isDelayEnabled
        AppGlobals.GlobalState.DefaultDelay = 25
        My.Forms.frm_4_대리점주문_201803_통합.외부에서_지연시간선택()
    End Sub


    Private Sub Delay30Radio_Click(sender As Object, e As EventArgs) Handles Delay30Radio.Click
        selectedDelayMinutes = 30
        지연시간표시하기()
        selectedDelayMinutes = 30
        isDelayChosen = True
        savedDelayMinutes = selectedDelayMinutes
        AppGlobals.GlobalState.SelectedDelay = 30
        AppGlobals.GlobalState.DelayChanged = True
        AppGlobals.GlobalState.DelayChosen = isDelayChosen
        AppGlobals.GlobalState.DelayEnabled = isDelayEnabled
        AppGlobals.GlobalState.DefaultDelay = 30
        My.Forms.frm_4_대리점주문_201803_통합.외부에서_지연시간선택()
    End Sub

    Private Sub Delay40Radio_Click(sender As Object, e As EventArgs) Handles Delay40Radio.Click
        selectedDelayMinutes = 40
        지연시간표시하기()
        selectedDelayMinutes = 40
        isDelayChosen = True
        savedDelayMinutes = selectedDelayMinutes
        AppGlobals.GlobalState.SelectedDelay = 40
        AppGlobals.GlobalState.DelayChanged = True
        AppGlobals.GlobalState.DelayChosen = isDelayChosen
        AppGlobals.GlobalState.DelayEnabled = isDelayEnabled
        AppGlobals.GlobalState.DefaultDelay = 40
        My.Forms.frm_4_대리점주문_201803_통합.외부에서_지연시간선택()
    End Sub

    ''' <summary>
    ''' The 50-minute option is the only one that 지연시간표시하기 never disables, and 초기배달시간선택 checks it
    ''' for any value from 41 to 59.
    ''' </summary>
    Private Sub Delay50Radio_Click(sender As Object, e As EventArgs) Handles Delay50Radio.Click
        selectedDelayMinutes = 50
        지연시간표시하기()
        selectedDelayMinutes = 50
        isDelayChosen = True
        savedDelayMinutes = selectedDelayMinutes
        AppGlobals.GlobalState.SelectedDelay = 50
        AppGlobals.GlobalState.DelayChanged = True
        AppGlobals.GlobalState.DelayChosen = isDelayChosen
        AppGlobals.GlobalState.DelayEnabled = isDelayEnabled
        AppGlobals.GlobalState.DefaultDelay = 50
        My.Forms.frm_4_대리점주문_201803_통합.외부에서_지연시간선택()
    End Sub


    Private Sub Delay5Radio_CheckedChanged(sender As Object, e As EventArgs) Handles Delay5Radio.CheckedChanged
    End Sub


End Class
End Namespace
