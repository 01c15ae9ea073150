' Lets the user choose a delivery delay in minutes with picture buttons, a numeric input and radio
' buttons, then saves it to global state after confirmation. 시간설정_start must run first: it loads
' _currentDelay from AppGlobals.GlobalState.DelayLevel, sets the step direction GI_시간PLUS to +1,
' and reads the store's reservation setting from the database. The Click handler changes
' _currentDelay by presets or by steps times GI_시간PLUS. Every value change, including edits in the
' numeric input, goes through 상점_지연시간표시, which clamps the value to 0–100 and syncs the label, the
' input and _currentDelay. The MouseDown, MouseEnter and MouseLeave handlers only swap images, and
' ConfirmDelaySave writes _currentDelay back to global state.
Imports System.Data.SqlClient
Imports System.Math


Namespace ZENNENO
Partial Public Class Frm_0_설정_지연시간설정
    Inherits System.Windows.Forms.Form


    '===============================================================================================
    Private Sub OnOptionTagSelected(sender As Object, e As EventArgs) Handles PlusDirectionPicture.Click, FiveMinuteStepPicture.Click, ReservationTogglePicture.Click, MinusDirectionPicture.Click, TenMinuteStepPicture.Click, OneMinuteStepPicture.Click
        ' sender is late-bound, so its Name is read at run time; the Select Case below dispatches
        ' on that name, letting one handler serve all six pictures.
        Dim MODEStr As String = sender.Name
        Dim ModeNumStr As Integer = Val(Mid(MODEStr, 5, 2))
        ' A name that matches no case falls to Case Else and changes nothing.
        Select Case MODEStr
            Case "GB_예약선택"
                ' Flips the reservation flag; the MouseLeave handler reads the same flag to choose
                ' this picture's resting image.
                If GB_예약선택 = True Then
                    GB_예약선택 = False
                    GetReservationTogglePicture.BackgroundImage = GetDelayOption28.BackgroundImage
                    GetReservationMarkPicture.BackgroundImage = GetReservationOffMarkPicture.BackgroundImage
                    상점_지연시간표시(_currentDelay)
                    ' Turning reservation off redisplays the stored delay, which replaces the
                    ' "배정시간" text with the delay's own label.
                    GetDelayValueLabel.BackColor = Color.FromArgb(235, 255, 255)
                Else
                    GB_예약선택 = True
                    GetReservationTogglePicture.BackgroundImage = Panel46.BackgroundImage
                    GetReservationMarkPicture.BackgroundImage = GetReservationOnMarkPicture.BackgroundImage
                    GetDelayValueLabel.BackColor = Color.FromArgb(255, 230, 255)
                    ' This text lasts only until the next call to 상점_지연시간표시, which always rewrites
                    ' the label, for example after a step click or a radio click.
                    GetDelayValueLabel.Text = "배정시간"
                End If

                '-----------------------------------------------------------------------------------------


            Case "MODE_1"
                ' 100 is the ceiling that 상점_지연시간표시 keeps, and it is shown as "여유배정".
                _currentDelay = 100
                상점_지연시간표시(_currentDelay)
            Case "MODE_2"
                ' 0 is the floor, shown as "빠른배정".
                _currentDelay = 0
                상점_지연시간표시(_currentDelay)
            Case "MODE_11"
                ' 1 is shown as "정시배정" rather than as a minute count.
                _currentDelay = 1
                상점_지연시간표시(_currentDelay)
            Case "MODE_00"
                GetMinusDirectionPicture.BackgroundImage = GetDelayOption19.BackgroundImage
                GetPreviewPicture.BackgroundImage = GetMinusSignPicture.BackgroundImage
                GetPausePicture.BackgroundImage = GetMinusSignPicture.BackgroundImage
                GetPlayPicture.BackgroundImage = GetMinusSignPicture.BackgroundImage
                ' GI_시간PLUS is the sign that the 10-, 1- and 5-minute steps multiply by; the three
                ' sign pictures switch to minus to show it.
                GI_시간PLUS = -1
                GetPlusDirectionPicture.BackgroundImage = Panel60.BackgroundImage
            Case "Command_00"
                GetPlusDirectionPicture.BackgroundImage = GetDelayOption24.BackgroundImage
                GetPreviewPicture.BackgroundImage = GetPlusSignPicture.BackgroundImage
                GetPausePicture.BackgroundImage = GetPlusSignPicture.BackgroundImage
                GetPlayPicture.BackgroundImage = GetPlusSignPicture.BackgroundImage
                ' Sets the same images and multiplier as the plus branch of ToggleDelayDirection.
                GI_시간PLUS = 1
                GetMinusDirectionPicture.BackgroundImage = GetDelayOption25.BackgroundImage
            Case "Command0"
                GetTenMinuteStepPicture.BackgroundImage = GetDelayOption20.BackgroundImage
                ' Example: delay 7 with GI_시간PLUS = -1 gives 7 - 10 = -3, which the display call
                ' then clamps to 0.
                _currentDelay = _currentDelay + GI_시간PLUS * 10
                상점_지연시간표시(_currentDelay)
            Case "Command1"
                GetOneMinuteStepPicture.BackgroundImage = GetDelayOption21.BackgroundImage
                _currentDelay = _currentDelay + GI_시간PLUS * 1
                상점_지연시간표시(_currentDelay)
            Case "Command2"
                GetFiveMinuteStepPicture.BackgroundImage = GetDelayOption23.BackgroundImage
                ' Example: 98 + 5 = 103, which the display call clamps to 100.
                _currentDelay = _currentDelay + GI_시간PLUS * 5
                상점_지연시간표시(_currentDelay)
            Case Else
        End Select
        '--------------------------------------------------------------------------------------------------


    End Sub
    '==============================================================================================================
    Private Sub OnOptionMouseClick(sender As Object, e As MouseEventArgs) Handles PlusDirectionPicture.MouseDown, FiveMinuteStepPicture.MouseDown, ReservationTogglePicture.MouseDown, MinusDirectionPicture.MouseDown, TenMinuteStepPicture.MouseDown, OneMinuteStepPicture.MouseDown
        ' MouseDown only shows the pressed image; the value changes happen in the Click handler.
        Dim MODEStr As String = sender.Name

        Select Case MODEStr
            Case "GB_예약선택"
                GetReservationTogglePicture.BackgroundImage = GetDelayOption16.BackgroundImage
            Case "MODE_00"
                GetMinusDirectionPicture.BackgroundImage = GetDelayOption13.BackgroundImage

            Case "Command_00"
                GetPlusDirectionPicture.BackgroundImage = GetDelayOption18.BackgroundImage
            Case "Command0"
                GetTenMinuteStepPicture.BackgroundImage = GetDelayOption14.BackgroundImage
            Case "Command1"
                GetOneMinuteStepPicture.BackgroundImage = GetDelayOption15.BackgroundImage
            Case "Command2"
                GetFiveMinuteStepPicture.BackgroundImage = GetDelayOption17.BackgroundImage

            Case "pc77"
                GetHoverPicture.BackgroundImage = GetFramePicture.BackgroundImage
            Case "PCfc84"
                GetActivePicture.BackgroundImage = GetGridPicture.BackgroundImage
            Case Else
        End Select
    End Sub
    '==============================================================================================================
    Private Sub OnOptionEnter(sender As Object, e As EventArgs) Handles PlusDirectionPicture.MouseEnter, FiveMinuteStepPicture.MouseEnter, ReservationTogglePicture.MouseEnter, MinusDirectionPicture.MouseEnter, TenMinuteStepPicture.MouseEnter, OneMinuteStepPicture.MouseEnter
        ' Moves keyboard focus to the cancel button each time the pointer enters one of these
        ' pictures.
        GetCancelButton.Focus()

        Dim MODEStr As String = sender.Name

        Select Case MODEStr
            Case "GB_예약선택"
                GetReservationTogglePicture.BackgroundImage = GetDelayOption10.BackgroundImage
            Case "MODE_00"
                GetMinusDirectionPicture.BackgroundImage = GetDelayOption08.BackgroundImage
            Case "Command_00"
                GetPlusDirectionPicture.BackgroundImage = GetDelayOption12.BackgroundImage
            Case "Command0"
                GetTenMinuteStepPicture.BackgroundImage = GetDelayOption09.BackgroundImage
            Case "Command1"
                GetOneMinuteStepPicture.BackgroundImage = GetDelayOption07.BackgroundImage
            Case "Command2"
                GetFiveMinuteStepPicture.BackgroundImage = GetDelayOption11.BackgroundImage

            Case "pc77"
                GetHoverPicture.BackgroundImage = GetTitlePicture.BackgroundImage
            Case "PCfc84"
                GetActivePicture.BackgroundImage = GetShadowPicture.BackgroundImage
            Case Else
        End Select

    End Sub
    '==================================================================================================
    Private Sub OnOptionHover(sender As Object, e As EventArgs) Handles PlusDirectionPicture.MouseLeave, FiveMinuteStepPicture.MouseLeave, ReservationTogglePicture.MouseLeave, MinusDirectionPicture.MouseLeave, TenMinuteStepPicture.MouseLeave, OneMinuteStepPicture.MouseLeave
        Dim MODEStr As String = sender.Name

        Select Case MODEStr
            Case "GB_예약선택"
                ' The resting image follows the reservation flag, so leaving the picture keeps the
                ' state set by the last click.
                If GB_예약선택 = True Then

                    GetReservationTogglePicture.BackgroundImage = Panel46.BackgroundImage

                Else
                    GetReservationTogglePicture.BackgroundImage = GetDelayOption28.BackgroundImage
                End If

            ' Restores both direction pictures to match the current sign in GI_시간PLUS.
            Case "MODE_1", "MODE_2"
                If GI_시간PLUS > 0 Then
                    GetMinusDirectionPicture.BackgroundImage = GetDelayOption25.BackgroundImage
                    GetPlusDirectionPicture.BackgroundImage = GetDelayOption24.BackgroundImage
                Else
                    GetMinusDirectionPicture.BackgroundImage = GetDelayOption19.BackgroundImage
                    GetPlusDirectionPicture.BackgroundImage = Panel60.BackgroundImage
                End If
            Case "Command0"
                GetTenMinuteStepPicture.BackgroundImage = GetDelayOption26.BackgroundImage
            Case "Command1"
                GetOneMinuteStepPicture.BackgroundImage = GetDelayOption27.BackgroundImage
            Case "Command2"
                GetFiveMinuteStepPicture.BackgroundImage = GetDelayOption29.BackgroundImage
            Case "MODE_0"
                GetHoverPicture.BackgroundImage = GetSelectionPicture.BackgroundImage
            Case "MODE_10"
                GetActivePicture.BackgroundImage = GetMarkerPicture.BackgroundImage
        End Select


    End Sub
    '==================================================================================================
    Private Sub OnStartRequested(sender As Object, e As EventArgs)
        시간설정_start()
    End Sub
    '==================================================================================================
    Private Sub 예약배정(sender As Object, e As EventArgs)

    End Sub
    '===================================================================================================
    Private Sub 배정도착_체크됨(sender As Object, e As MouseEventArgs) Handles AssignRadio.MouseClick, ArrivalRadioButton.MouseClick
        상점_지연시간표시(_currentDelay)
    End Sub
    '=====================================================================================================
    Public Sub 상점_지연시간표시(ByRef I_지연시간표시 As Integer)
        ' Negative input becomes 0. The parameter is ByRef, so the clamped value is written back
        ' to the caller's variable; every caller here passes _currentDelay.
        If I_지연시간표시 < 1 Then I_지연시간표시 = 0

        ' Case order matters: 0 and 1 get fixed words, anything above 99 is clamped to 100, and
        ' 2–99 fall to Case Else and show minutes.
        Select Case I_지연시간표시
            Case 0
                GetDelayValueLabel.ForeColor = Color.Green
                GetDelayValueLabel.Text = "빠른배정"
                _currentDelay = I_지연시간표시
                GetDelayValueInput.Value = I_지연시간표시


            Case 1

                GetDelayValueLabel.ForeColor = Color.Blue
                GetDelayValueLabel.Text = "정시배정"
                _currentDelay = I_지연시간표시
                GetDelayValueInput.Value = I_지연시간표시

            Case Is > 99
                ' Example: 130 becomes 100, and that value is pushed back into the numeric input.
                I_지연시간표시 = 100
                GetDelayValueLabel.ForeColor = Color.Red
                GetDelayValueLabel.Text = "여유배정"
                _currentDelay = I_지연시간표시
                GetDelayValueInput.Value = I_지연시간표시

            Case Else
                GetDelayValueLabel.ForeColor = Color.FromArgb(0, 0, 192)
                ' Example: 25 shows as "25분".
                GetDelayValueLabel.Text = I_지연시간표시 & "분"
                _currentDelay = I_지연시간표시
                GetDelayValueInput.Value = I_지연시간표시

        End Select


    End Sub
    '=======================================================================================================
    Public Sub 도착시간_소리설정(ByVal I_배달지연시간 As Integer)

    End Sub
    '===================================================================================================
    Private Sub ToggleDelayDirection(sender As Object, e As EventArgs)
        ' Any value that is not positive, including 0, takes the Else branch and switches the
        ' direction to plus.
        If GI_시간PLUS > 0 Then
            GetMinusDirectionPicture.BackgroundImage = GetDelayOption19.BackgroundImage
            GetPreviewPicture.BackgroundImage = GetMinusSignPicture.BackgroundImage
            GetPausePicture.BackgroundImage = GetMinusSignPicture.BackgroundImage
            GetPlayPicture.BackgroundImage = GetMinusSignPicture.BackgroundImage
            GI_시간PLUS = -1
            GetPlusDirectionPicture.BackgroundImage = Panel60.BackgroundImage
        Else
            GetPlusDirectionPicture.BackgroundImage = GetDelayOption24.BackgroundImage
            GetPreviewPicture.BackgroundImage = GetPlusSignPicture.BackgroundImage
            GetPausePicture.BackgroundImage = GetPlusSignPicture.BackgroundImage
            GetPlayPicture.BackgroundImage = GetPlusSignPicture.BackgroundImage
            GI_시간PLUS = 1
            GetMinusDirectionPicture.BackgroundImage = GetDelayOption25.BackgroundImage
        End If

    End Sub
    '======================================================================================================
    Private Sub OnDelayKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DelayValueInput.KeyUp
        ' Convert.ToInt32 rounds a fractional value to the nearest integer, with halves going to
        ' the even one (2.5 gives 2); the display call then clamps it and writes it back to the
        ' input.
        _currentDelay = Convert.ToInt32(GetDelayValueInput.Value)
        상점_지연시간표시(_currentDelay)
    End Sub

    ''' <summary>
    ''' Same path as KeyUp, so a value changed by mouse is also clamped and redisplayed.
    ''' </summary>
    Private Sub OnDelayValueMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DelayValueInput.MouseUp
        _currentDelay = Convert.ToInt32(GetDelayValueInput.Value)
        상점_지연시간표시(_currentDelay)
    End Sub

    Private Sub 배달정보(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    '==============================================================================================
    Private Sub ConfirmDelaySave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApplyButton.Click


        Dim S_지연시간 As String = ""

        ' Unlike the display method, 1 has no case of its own here, so it falls to Case Else and
        ' reads "정시배정으로 1분으로 설정".
        Select Case _currentDelay
            Case 0
                S_지연시간 = "빠른배정"
            Case Is > 99
                S_지연시간 = "여유배정"
            Case Else
                S_지연시간 = "정시배정으로 " & _currentDelay & "분으로 설정"
        End Select
        ' Only Yes writes anything; No leaves the global value and the manager form's panel
        ' unchanged.
        If MsgBox(S_지연시간 & "저장하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


            ' Saves the delay to global state; 시간설정_start reads it back the next time the form is
            ' started.
            AppGlobals.GlobalState.DelayLevel = _currentDelay

            DealerPanelImages.ImageSwitcher.DoNothing()
            DealerPanelImages.ImageSwitcher.InitializeShiftLog()

            ' Refreshes the delay text on the manager form before hiding its Panel4.
            My.Forms.frm_0_0대리점관리자용.지연시간_text표시_2021()
            My.Forms.frm_0_0대리점관리자용.Panel4.Visible = False
        Else
        End If

    End Sub
    '==============================================================================================

    Private Sub HideManagerPanel(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Cancel only hides the panel. _currentDelay keeps the unsaved value, but 시간설정_start
        ' reloads it from global state.
        My.Forms.frm_0_0대리점관리자용.Panel4.Visible = False

    End Sub
    '======================================================================================================
    Public Sub 시간설정_start()
        ' Seeds the edit value from the saved global delay; the display call also clamps it to
        ' 0–100.
        _currentDelay = AppGlobals.GlobalState.DelayLevel
        상점_지연시간표시(_currentDelay)
        ' Every start resets the step direction to plus and sets both direction pictures to their
        ' resting plus-state images.
        GI_시간PLUS = 1
        GetMinusDirectionPicture.BackgroundImage = GetDelayOption25.BackgroundImage
        GetPlusDirectionPicture.BackgroundImage = GetDelayOption24.BackgroundImage
        Dim Mydr As SqlDataReader = Nothing
        Dim connection As New SqlConnection
        Dim sSql As String = ""

        sSql = "select 예약배달_선택기능여부 from 매장정보 "
        ' Single quotes in the store ID are doubled so they stay inside the SQL string literal.
        sSql = sSql & " Where FLD_상점ID = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"
        _configKey = DataAccess2.ServerRegistry.Server01.GetOneValue(sSql)
        ' Compares against the literal text "Nothing". Any other result counts as enabled:
        ' _configKey is set to "예" and the arrival radio is checked; otherwise R_상점표시배정 is
        ' checked.
        If _configKey <> "Nothing" Then
            _configKey = "예"
            GetArrivalRadioButton.Checked = True
            R_상점표시배정.Checked = False
        Else
            R_상점표시배정.Checked = True
            GetArrivalRadioButton.Checked = False
        End If
    End Sub
    '================================================================================================

End Class
End Namespace
