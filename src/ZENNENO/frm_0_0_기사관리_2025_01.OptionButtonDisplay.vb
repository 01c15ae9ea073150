' Keeps a set of 0/1 settings shown as labels whose image marks the state, draws a group of combo
' boxes by hand, and asks for confirmation before two shared flags are saved. 해당기사_버턴표시하기_2025
' paints every button from the current state fields without changing them. OnSlotLabelClick passes
' a label's Name to 해당버턴_표시하기_기사_2025, which flips the matching state and repaints it. Both
' routines copy each state into a paired field, and the start-day and overtime settings exclude
' each other, each switching which of two input controls is enabled. The confirm handlers use
' MsgBox and write the answer into both a form field and AppGlobals.GlobalState.
Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number written into GetNumberInput1 when the distance-limit setting is on, and copied into
    ''' _articleGroupIndex by the display routine. Because it is an Integer, a value of 5 appears in
    ''' the box as "5" through implicit conversion.
    ''' </summary>
    Dim _distanceLimitValue As Integer
    ''' <summary>
    ''' Copy of IsNightMode, refreshed each time the night-mode button is painted or toggled.
    ''' </summary>
    Dim _savedNightMode As Integer
    ''' <summary>
    ''' Keys of the buttons to paint, read by index 0 through 10. It must hold at least eleven
    ''' entries before 해당기사_버턴표시하기_2025 runs, and a key that matches no case is ignored.
    ''' </summary>
    Dim S_기사_버턴_정보() As String

    ''' <summary>
    ''' DrawItem handler for the owner-drawn combos. It fills the item rectangle light blue when
    ''' selected and white otherwise, then draws the item's ToString text in black at the
    ''' rectangle's top-left corner in the combo's font.
    ''' </summary>
    Private Sub DrawComboItem(sender As Object, e As DrawItemEventArgs)
        Dim fillColor As Color
        Dim combo As ComboBox
        Dim itemText As String
        ' Index is -1 when there is no item to draw, such as an empty edit area. Indexing Items
        ' with it would throw, so nothing is painted.
        If e.Index < 0 Then
        Else
            combo = DirectCast(sender, ComboBox)
            ' State is a set of flags, so the Selected bit is masked out instead of comparing the
            ' whole value. A state of Selected Or Focus still counts as selected.
            fillColor = If((e.State And DrawItemState.Selected) = DrawItemState.Selected, Color.LightBlue, Color.White)
            Using fillBrush As New SolidBrush(fillColor)
                e.Graphics.FillRectangle(fillBrush, e.Bounds)
            End Using
            itemText = combo.Items(e.Index).ToString()
            e.Graphics.DrawString(itemText, combo.Font, Brushes.Black, e.Bounds.X, e.Bounds.Y)
            ' WinForms draws the outline only when the state holds Focus. Calling it last keeps
            ' the outline on top of the fill and text.
            e.DrawFocusRectangle()
        End If
    End Sub

    ''' <summary>
    ''' Switches fourteen combos to a non-editable list with owner drawing. OwnerDrawFixed is what
    ''' makes DrawItem fire, so without it DrawComboItem would never run. Each call attaches the
    ''' handler again, so running this twice paints every item twice.
    ''' </summary>
    Private Sub InitializeComboBoxes()
        Dim combos As ComboBox() = {GetAccountNameComboBox(), GetYearComboBox(), GetTeamComboBox(), GetMonthComboBox(), GetSkillComboBox(), GetStatusComboBox2(), GetExtraComboBox1(), GetTechnicianCombo(), SortComboBox(), BranchComboBox(), GradeComboBox(), TypeComboBox(), GetExtraComboBox2(), StatusComboBox()}
        For Each combo As ComboBox In combos
            combo.DropDownStyle = ComboBoxStyle.DropDownList
            combo.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler combo.DrawItem, AddressOf DrawComboItem
        Next
    End Sub

    ''' <summary>
    ''' The clicked label's Name is the key, so it must equal one of the resource strings the toggle
    ''' routine compares against. Any other name makes the click change nothing.
    ''' </summary>
    Private Sub OnSlotLabelClick(sender As Object, e As EventArgs)
        Dim 온오프 = DirectCast(sender, System.Windows.Forms.Label).Name

        해당버턴_표시하기_기사_2025(온오프)

    End Sub

    ''' <summary>
    ''' Repaints all eleven button images from the stored state fields, one key at a time, without
    ''' toggling anything.
    ''' </summary>
    Public Sub 해당기사_버턴표시하기_2025()
        For i As Integer = 0 To 10
            해당버턴_설정된내용_표시하기_기사_2025(S_기사_버턴_정보(i))
        Next
    End Sub

    ''' <summary>
    ''' Shows one button's stored state, where any value other than 0 counts as on. Each case ends
    ''' by copying the state into its paired field, such as _intValue72 for _editedRegion.
    ''' </summary>
    Public Sub 해당버턴_설정된내용_표시하기_기사_2025(S_버턴 As String)
        Select Case S_버턴
            Case StringTable.StringTable.GetResourceString(373540)
                ' Unlike the other settings, 0 shows the InUseImageLabel image here and 1 shows the
                ' LicenseLabel image.
                If BulkMode = 0 Then
                    GetHeaderLabel().Image = InUseImageLabel().Image
                Else
                    GetHeaderLabel().Image = LicenseLabel().Image
                End If
                _intValue70 = BulkMode
            Case StringTable.StringTable.GetResourceString(373560)
                If _editedRegion = 0 Then
                    GetSummaryLabel().Image = NotAllowedImageLabel().Image
                Else
                    GetSummaryLabel().Image = InUseImageLabel().Image
                End If
                _intValue72 = _editedRegion
            Case StringTable.StringTable.GetResourceString(373584)
                If _editedBranch = 0 Then
                    GetReasonLabel().Image = NotAllowedImageLabel().Image
                Else
                    GetReasonLabel().Image = InUseImageLabel().Image
                End If
                _intValue73 = _editedBranch
            Case StringTable.StringTable.GetResourceString(373604)
                If _editedStartDay = 0 Then
                    GetPageLabel().Image = NotAllowedImageLabel().Image
                Else
                    GetPageLabel().Image = InUseImageLabel().Image
                End If
                _articleSortIndex = _editedStartDay
                ' Start day and overtime exclude each other. With start day on, overtime is forced
                ' to 0, the day text box takes input and shows _editedEndDay, and the alternative
                ' input is locked.
                If _editedStartDay = 1 Then
                    If _editedOvertime = 1 Then
                        _editedOvertime = 0
                        SubtitleLabel2().Image = NotAllowedImageLabel().Image
                    End If
                    GetDayTextBox().Enabled = True
                    GetAltInputControl().Enabled = False
                    GetDayTextBox().Text = _editedEndDay
                Else
                    GetDayTextBox().Enabled = False
                    GetAltInputControl().Enabled = True
                End If
            Case StringTable.StringTable.GetResourceString(373622)
                If _editedOvertime = 0 Then
                    SubtitleLabel2().Image = NotAllowedImageLabel().Image
                Else
                    SubtitleLabel2().Image = InUseImageLabel().Image
                End If
                _billingSortIndex = _editedOvertime
                ' With overtime on, start day is forced to 0 and the roles flip. The day text box
                ' is locked but shows _editedNightShift, and the alternative input takes input.
                If _editedOvertime = 1 Then
                    If _editedStartDay = 1 Then
                        _editedStartDay = 0
                        GetPageLabel().Image = NotAllowedImageLabel().Image
                    End If
                    GetDayTextBox().Enabled = False
                    GetAltInputControl().Enabled = True
                    GetDayTextBox().Text = _editedNightShift
                Else
                    GetDayTextBox().Enabled = True
                    GetAltInputControl().Enabled = False
                End If
            Case StringTable.StringTable.GetResourceString(373640)
                ' The dispatch-reject, level and night-mode buttons use the UnusedImageLabel image for
                ' off, not NotAllowedImageLabel.
                If _dispatchRejectState = 0 Then
                    GetPhoneLabel3().Image = UnusedImageLabel().Image
                Else
                    GetPhoneLabel3().Image = InUseImageLabel().Image
                End If
                _intValue78 = _dispatchRejectState
            Case StringTable.StringTable.GetResourceString(373660)
                If _editedLevel = 0 Then
                    GetAgeLabel().Image = UnusedImageLabel().Image
                Else
                    GetAgeLabel().Image = InUseImageLabel().Image
                End If
                _intValue79 = _editedLevel
            Case StringTable.StringTable.GetResourceString(373686)
                ' When the setting is off the box shows the state itself, so it reads "0"; when
                ' on, it shows _distanceLimitValue. The limit value is copied into
                ' _articleGroupIndex whichever branch runs.
                If _distanceLimitState = 0 Then
                    GetCountLabel3().Image = NotAllowedImageLabel().Image
                    GetNumberInput1().Text = _distanceLimitState
                Else
                    GetCountLabel3().Image = InUseImageLabel().Image
                    GetNumberInput1().Text = _distanceLimitValue
                End If
                _intValue80 = _distanceLimitState
                _articleGroupIndex = _distanceLimitValue
            Case StringTable.StringTable.GetResourceString(373706)
                If _articleFilterIndex = 0 Then
                    GetExpiryLabel().Image = NotAllowedImageLabel().Image
                Else
                    GetExpiryLabel().Image = InUseImageLabel().Image
                End If
                _contractGroupIndex = _articleFilterIndex
            Case StringTable.StringTable.GetResourceString(373728)
                If IsNightMode = 0 Then
                    GetLicenseLabel().Image = UnusedImageLabel().Image
                Else
                    GetLicenseLabel().Image = InUseImageLabel().Image
                End If
                _savedNightMode = IsNightMode
            Case StringTable.StringTable.GetResourceString(373748)
                If IsWeekendMode = 0 Then
                    GetWeekendLabel().Image = NotAllowedImageLabel().Image
                Else
                    GetWeekendLabel().Image = InUseImageLabel().Image
                End If
                _intValue84 = IsWeekendMode
        End Select
    End Sub

    ''' <summary>
    ''' Flips the one button chosen by key. A state of 1 becomes 0 and any other value, including an
    ''' unexpected 2, becomes 1; the image and paired field then follow the new value. The keys here
    ''' use different resource ids from those in the display routine.
    ''' </summary>
    Public Sub 해당버턴_표시하기_기사_2025(S_버턴 As String)
        Select Case S_버턴
            Case StringTable.StringTable.GetResourceString(373768)
                If BulkMode = 1 Then
                    BulkMode = 0
                    GetHeaderLabel().Image = InUseImageLabel().Image
                Else
                    BulkMode = 1
                    GetHeaderLabel().Image = LicenseLabel().Image
                End If
                _intValue70 = BulkMode
            Case StringTable.StringTable.GetResourceString(373788)
                If _editedRegion = 1 Then
                    _editedRegion = 0
                    GetSummaryLabel().Image = NotAllowedImageLabel().Image
                Else
                    _editedRegion = 1
                    GetSummaryLabel().Image = InUseImageLabel().Image
                End If
                _intValue72 = _editedRegion
            Case StringTable.StringTable.GetResourceString(373812)
                If _editedBranch = 1 Then
                    _editedBranch = 0
                    GetReasonLabel().Image = NotAllowedImageLabel().Image
                Else
                    _editedBranch = 1
                    GetReasonLabel().Image = InUseImageLabel().Image
                End If
                _intValue73 = _editedBranch
            Case StringTable.StringTable.GetResourceString(373832)
                If _editedStartDay = 1 Then
                    _editedStartDay = 0
                    GetPageLabel().Image = NotAllowedImageLabel().Image
                Else
                    _editedStartDay = 1
                    GetPageLabel().Image = InUseImageLabel().Image
                End If
                _articleSortIndex = _editedStartDay
                ' Applies the same exclusion as the display routine. Clicking start day on while
                ' overtime is 1 turns overtime off and hands input to the day text box.
                If _editedStartDay = 1 Then
                    If _editedOvertime = 1 Then
                        _editedOvertime = 0
                        SubtitleLabel2().Image = NotAllowedImageLabel().Image
                    End If
                    GetDayTextBox().Enabled = True
                    GetAltInputControl().Enabled = False
                    GetDayTextBox().Text = _editedEndDay
                Else
                    GetDayTextBox().Enabled = False
                    GetAltInputControl().Enabled = True
                End If
            Case StringTable.StringTable.GetResourceString(373850)
                If _editedOvertime = 1 Then
                    _editedOvertime = 0
                    SubtitleLabel2().Image = NotAllowedImageLabel().Image
                Else
                    _editedOvertime = 1
                    SubtitleLabel2().Image = InUseImageLabel().Image
                End If
                _billingSortIndex = _editedOvertime
                ' Turning overtime off re-enables the day text box and locks the alternative
                ' input, the reverse of the on branch.
                If _editedOvertime = 1 Then
                    If _editedStartDay = 1 Then
                        _editedStartDay = 0
                        GetPageLabel().Image = NotAllowedImageLabel().Image
                    End If
                    GetDayTextBox().Enabled = False
                    GetAltInputControl().Enabled = True
                    GetDayTextBox().Text = _editedNightShift
                Else
                    GetDayTextBox().Enabled = True
                    GetAltInputControl().Enabled = False
                End If
            Case StringTable.StringTable.GetResourceString(373868)
                If _dispatchRejectState = 1 Then
                    _dispatchRejectState = 0
                    GetPhoneLabel3().Image = UnusedImageLabel().Image
                Else
                    _dispatchRejectState = 1
                    GetPhoneLabel3().Image = InUseImageLabel().Image
                End If
                _intValue78 = _dispatchRejectState
            Case StringTable.StringTable.GetResourceString(373888)
                If _editedLevel = 1 Then
                    _editedLevel = 0
                    GetAgeLabel().Image = UnusedImageLabel().Image
                Else
                    _editedLevel = 1
                    GetAgeLabel().Image = InUseImageLabel().Image
                End If
                _intValue79 = _editedLevel
            Case StringTable.StringTable.GetResourceString(373914)
                ' Switching off changes only the state and image, so the number input keeps its
                ' current text. Switching on refills the box from _distanceLimitValue.
                If _distanceLimitState = 1 Then
                    _distanceLimitState = 0
                    GetCountLabel3().Image = NotAllowedImageLabel().Image
                Else
                    _distanceLimitState = 1
                    GetCountLabel3().Image = InUseImageLabel().Image
                    GetNumberInput1().Text = _distanceLimitValue
                End If
                _intValue80 = _distanceLimitState
            Case StringTable.StringTable.GetResourceString(373934)
                If _articleFilterIndex = 1 Then
                    _articleFilterIndex = 0
                    GetExpiryLabel().Image = NotAllowedImageLabel().Image
                Else
                    _articleFilterIndex = 1
                    GetExpiryLabel().Image = InUseImageLabel().Image
                End If
                _contractGroupIndex = _articleFilterIndex
            Case StringTable.StringTable.GetResourceString(373956)
                If IsNightMode = 1 Then
                    IsNightMode = 0
                    GetLicenseLabel().Image = UnusedImageLabel().Image
                Else
                    IsNightMode = 1
                    GetLicenseLabel().Image = InUseImageLabel().Image
                End If
                _savedNightMode = IsNightMode
            Case StringTable.StringTable.GetResourceString(373976)
                If IsWeekendMode = 1 Then
                    IsWeekendMode = 0
                    GetWeekendLabel().Image = NotAllowedImageLabel().Image
                Else
                    IsWeekendMode = 1
                    GetWeekendLabel().Image = InUseImageLabel().Image
                End If
                _intValue84 = IsWeekendMode
        End Select
    End Sub

    Private Sub HandleNoOpEvent(sender As Object, e As EventArgs)

    End Sub



    ''' <summary>
    ''' Treats the current _editedRegion as the value to confirm; a value of 1 gets the first prompt
    ''' and any other value the second. Yes keeps the value and saves it through 기사_선불배달기사자동충전하기. No
    ''' sets the opposite value without saving. Example: the field is 1 and the user answers No, so
    ''' the field and multiplier become 0 and nothing is saved.
    ''' </summary>
    Private Sub ConfirmPrepaidAutoCharge(sender As Object, e As EventArgs)
        If _editedRegion = 1 Then
            If MsgBox(StringTable.StringTable.GetResourceString(373996), vbYesNo) = vbYes Then
                _editedRegion = 1
                ' GlobalState.multiplier is set to the same value as _editedRegion on every path,
                ' so the shared state matches the form after the prompt.
                AppGlobals.GlobalState.multiplier = 1
                기사_선불배달기사자동충전하기(1)
            Else
                _editedRegion = 0
                AppGlobals.GlobalState.multiplier = 0
            End If
        Else
            If MsgBox(StringTable.StringTable.GetResourceString(374120), vbYesNo) = vbYes Then
                _editedRegion = 0
                AppGlobals.GlobalState.multiplier = 0
                기사_선불배달기사자동충전하기(0)
            Else
                _editedRegion = 1
                AppGlobals.GlobalState.multiplier = 1

            End If

        End If


    End Sub


    ''' <summary>
    ''' Follows the same confirm pattern as ConfirmPrepaidAutoCharge, applied to _editedBranch and
    ''' GlobalState.StoreChargeFlag. 기사_상점충전여부_저장하기 is the save call made on Yes.
    ''' </summary>
    Private Sub ConfirmStoreCharge(sender As Object, e As EventArgs)
        If _editedBranch = 1 Then
            If MsgBox(StringTable.StringTable.GetResourceString(374256), vbYesNo) = vbYes Then
                _editedBranch = 1
                AppGlobals.GlobalState.StoreChargeFlag = 1
                기사_상점충전여부_저장하기(1)
            Else
                ' No sets the opposite value without saving. For example, a field of 1 answered No
                ' leaves both the field and StoreChargeFlag at 0.
                _editedBranch = 0
                AppGlobals.GlobalState.StoreChargeFlag = 0
            End If
        Else
            If MsgBox(StringTable.StringTable.GetResourceString(374360), vbYesNo) = vbYes Then
                _editedBranch = 0
                AppGlobals.GlobalState.StoreChargeFlag = 0
                기사_상점충전여부_저장하기(0)
            Else
                _editedBranch = 1
                AppGlobals.GlobalState.StoreChargeFlag = 1

            End If

        End If
    End Sub

End Class
End Namespace
