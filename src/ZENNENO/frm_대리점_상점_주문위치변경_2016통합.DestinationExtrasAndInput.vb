' Holds part of the order-location form: an on-screen keypad, assembly of the destination text,
' phone-number formatting, focus and mouse guards, and region combo box handling. Keypad clicks
' edit either the store-code box or the location box, chosen by _inputMode. The destination
' routine reads those boxes, the detail input, the status label and the region combo, and writes
' the result into AppGlobals.GlobalState. It normalizes the phone number through the formatter in
' the same file, then passes the fees to AppSession.CommissionState. Other handlers gate focus and
' warnings on _isDirtyFare, and the load handler runs a fixed sequence of updater calls.
Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits Form

    '=================================================================================================================================
    '=============================================목적지변경===========================================
    '=================================================================================================================================
    '------거리요금제--------------목적지추가부분-------

    Private _entryStage As Integer

    ''' <summary>
    ''' Gets the key's mode by late-bound reads of a named property of the sender and keeps the text
    ''' after a separator. If InStr finds no separator it returns 0, so Mid starts at 1 and the
    ''' whole value is used. The length passed to Mid can run past the end, and Mid just stops at
    ''' the end of the string. For example, a 10-character value with the separator at 4 yields
    ''' characters 5 to 10.
    ''' </summary>
    Private Sub OnKeypadButtonClick(sender As Object, e As EventArgs)
        Dim nCurPos As Integer
        Dim sMode As String = ""
        nCurPos = 0
        nCurPos = InStr(CStr(CallByName(sender, StringTable.StringTable.GetResourceString(1261698), Microsoft.VisualBasic.CallType.Get)), StringTable.StringTable.GetResourceString(1261710))
        sMode = Mid(CStr(CallByName(sender, StringTable.StringTable.GetResourceString(1261716), Microsoft.VisualBasic.CallType.Get)), nCurPos + 1, Len(CallByName(sender, StringTable.StringTable.GetResourceString(1261728), Microsoft.VisualBasic.CallType.Get)) - nCurPos + 1)

        Dim strTemp As String

        strTemp = ""
        ' An _inputMode of 1 edits the store-code box and any other value edits the location box.
        ' The same test at the end writes the result back to that box.
        If _inputMode = 1 Then
            strTemp = StoreCodeTextBox().Text
        Else
            strTemp = LocationInput().Text
        End If

        Select Case sMode
            Case StringTable.StringTable.GetResourceString(1261740) '숫자지움
                ' The delete key drops the last character. The empty check keeps Mid from being
                ' given a length of -1, which would raise an error.
                If strTemp <> "" Then
                    strTemp = Mid(strTemp, 1, Len(strTemp) - 1)
                End If
            Case StringTable.StringTable.GetResourceString(1261748)
                strTemp = strTemp & StringTable.StringTable.GetResourceString(1261758)
            Case StringTable.StringTable.GetResourceString(1261764)
                strTemp = strTemp & StringTable.StringTable.GetResourceString(1261770)
            Case StringTable.StringTable.GetResourceString(1261776)
                strTemp = strTemp & StringTable.StringTable.GetResourceString(1261784)
            Case StringTable.StringTable.GetResourceString(1261790)
                strTemp = strTemp & StringTable.StringTable.GetResourceString(1261798)
            Case StringTable.StringTable.GetResourceString(1261804)
                strTemp = strTemp & StringTable.StringTable.GetResourceString(1261812)
            Case StringTable.StringTable.GetResourceString(1261818)
                strTemp = strTemp & StringTable.StringTable.GetResourceString(1261824)
            Case StringTable.StringTable.GetResourceString(1261830)
                strTemp = strTemp & StringTable.StringTable.GetResourceString(1261838)
            Case StringTable.StringTable.GetResourceString(1261844)
                strTemp = strTemp & StringTable.StringTable.GetResourceString(1261850)
            Case StringTable.StringTable.GetResourceString(1261856)
                strTemp = strTemp & StringTable.StringTable.GetResourceString(1261866)
            ' A mode that matches no named key is appended to the text unchanged.
            Case Else
                strTemp = strTemp & sMode
        End Select

        If _inputMode = 1 Then
            StoreCodeTextBox().Text = strTemp
            ' Puts the caret at the end so the next typed or keypad character follows the new
            ' text.
            StoreCodeTextBox().SelectionStart = StoreCodeTextBox().Text.Length
        Else
            LocationInput().Text = strTemp
            LocationInput().SelectionStart = LocationInput().Text.Length
        End If

    End Sub


    Public Sub 목적지추가내용_선결제_쿠폰결제_목적지추가확인_거리요금제()
        ' Any runtime error below silently moves on to the next statement, so a failing step
        ' leaves the fields it would have set unchanged.
        On Error Resume Next

        Dim s목적지 As String = ""
        _calculatedFee = 0
        AppGlobals.GlobalState.DestinationEntryMode = 1

        Dim s추가결재내용 As String = ""
        s추가결재내용 = ""
        ' When the third option is checked, a fixed resource suffix goes on the end of every
        ' variant built below.
        If GetThirdOptionRadio().Checked = True Then
            s추가결재내용 = StringTable.StringTable.GetResourceString(1261872)
        End If

        Dim tmp As String = ""

        ' The formatted number is written back to the box, so both the display and the text built
        ' below use the formatted form.
        If LocationInput().Text.Trim() <> "" Then
            Dim s전화번호 As String = LocationInput().Text.Trim()
            고객_직접입력_전화번호_정리하기(s전화번호)
            LocationInput().Text = s전화번호
        End If

        ' Checked: the base is the trimmed status label, filled from the detail input if blank.
        ' Unchecked: the detail input is used untrimmed. Within each case, the store code and
        ' location are added only when present, giving four layouts per case.
        If ActiveCheckBox().Checked = True Then
            If StatusLabel().Text.Trim = "" Then
                StatusLabel().Text = DetailInputTextBox().Text.Trim
            End If
            If Trim(StoreCodeTextBox().Text) = "" Then
                If LocationInput().Text.Trim = "" Then
                    tmp = StatusLabel().Text.Trim & s추가결재내용
                Else
                    tmp = StatusLabel().Text.Trim & StringTable.StringTable.GetResourceString(1261888) & Trim(LocationInput().Text) & StringTable.StringTable.GetResourceString(1261894) & s추가결재내용
                End If
            Else
                If LocationInput().Text.Trim = "" Then
                    tmp = StatusLabel().Text.Trim & StringTable.StringTable.GetResourceString(1261900) & Trim(StoreCodeTextBox().Text) & s추가결재내용
                Else
                    tmp = StatusLabel().Text.Trim & StringTable.StringTable.GetResourceString(1261906) & Trim(StoreCodeTextBox().Text) & StringTable.StringTable.GetResourceString(1261912) & Trim(LocationInput().Text) & StringTable.StringTable.GetResourceString(1261918) & s추가결재내용
                End If
            End If
        Else
            If Trim(StoreCodeTextBox().Text) = "" Then
                If LocationInput().Text.Trim = "" Then
                    tmp = DetailInputTextBox().Text & s추가결재내용
                Else
                    tmp = DetailInputTextBox().Text & StringTable.StringTable.GetResourceString(1261924) & Trim(LocationInput().Text) & StringTable.StringTable.GetResourceString(1261930) & s추가결재내용
                End If
            Else
                If LocationInput().Text.Trim = "" Then
                    tmp = DetailInputTextBox().Text & StringTable.StringTable.GetResourceString(1261936) & Trim(StoreCodeTextBox().Text) & s추가결재내용
                Else
                    tmp = DetailInputTextBox().Text & StringTable.StringTable.GetResourceString(1261942) & Trim(StoreCodeTextBox().Text) & StringTable.StringTable.GetResourceString(1261948) & Trim(LocationInput().Text) & s추가결재내용
                End If
            End If
        End If

        ' Val gives 0 for empty or non-numeric text, so the amount is appended and stored as
        ' WaypointFee only when it is nonzero. Otherwise WaypointFee keeps its earlier value.
        If Val(GetAmountInput().TextNoComma) <> 0 Then
            tmp = tmp & StringTable.StringTable.GetResourceString(1261956) & GetAmountInput().Text & StringTable.StringTable.GetResourceString(1261962)
            AppGlobals.GlobalState.WaypointFee = CLng(Val(GetAmountInput().TextNoComma))
        End If

        tmp = tmp.Trim()

        Dim s출발지 As String = ""
        ' Takes the region text with one resource substring removed. If the built text already
        ' starts with it, that prefix is cut off so the region is not repeated when it is
        ' prepended below.
        s출발지 = RegionComboBox().Text.Replace(StringTable.StringTable.GetResourceString(1261968), "").Trim()

        If tmp.IndexOf(s출발지) = 0 Then
            tmp = tmp.Substring(s출발지.Length).Trim()
        End If

        ' For one particular region text the destination is the built text alone. Any other region
        ' is put in front with a separator.
        If RegionComboBox().Text = StringTable.StringTable.GetResourceString(1261974) Then
            AppGlobals.GlobalState.CustomerDestination = tmp
        Else
            AppGlobals.GlobalState.CustomerDestination = RegionComboBox().Text & StringTable.StringTable.GetResourceString(1261986) & tmp
        End If



        ' Destinations are capped at 180 characters. A 200-character result keeps its first 180
        ' and shows a warning. _addressConfirmed ends up True either way.
        If Len(AppGlobals.GlobalState.CustomerDestination) > 180 Then
            AppGlobals.GlobalState.CustomerDestination = Mid(AppGlobals.GlobalState.CustomerDestination, 1, 180)
            MsgBox(StringTable.StringTable.GetResourceString(1261992), MsgBoxStyle.Critical)
            _addressConfirmed = True
        Else
            _addressConfirmed = True
        End If

        ' _calculatedFee is taken before 대리점상태읽기 runs, and CurrentFee is read again after it. The
        ' payout computation therefore receives both values.
        _calculatedFee = AppGlobals.GlobalState.CurrentFee

        _entryStage = 1

        Call 대리점상태읽기()

        AppSession.CommissionState.ComputeTotalPayout(AppSession.CommissionState.BonusRateCount, _calculatedFee, AppGlobals.GlobalState.CurrentFee)

    End Sub



    '=====================================================================================================================
    '입력번호형식맞추 3- 3- 4, 가장 마지막 4자리
    '=====================================================================================================================
    Public Sub 고객_직접입력_전화번호_정리하기(ByRef S입력전화번호 As String)

        ' Works in place through ByRef. It removes two resource-defined substrings, trims, and
        ' then groups by length, inserting resource separators.
        S입력전화번호 = Trim(Replace(S입력전화번호, StringTable.StringTable.GetResourceString(1262076), ""))
        S입력전화번호 = Trim(Replace(S입력전화번호, StringTable.StringTable.GetResourceString(1262082), ""))

        ' Length picks the grouping. For 10 characters, the first two decide between a 2-4-4 and a
        ' 3-3-4 split. Any other length, including empty, is returned with only the removals
        ' applied.
        Select Case Len(S입력전화번호)
            ' With 9 characters the groups are 1-2, 3-5 and 6-9.
            Case 9
                S입력전화번호 = Mid(S입력전화번호, 1, 2) & StringTable.StringTable.GetResourceString(1262088) & Mid(S입력전화번호, 3, 3) & StringTable.StringTable.GetResourceString(1262094) & Mid(S입력전화번호, 6, 4)
            Case 10
                ' With 10 characters, a match on the first two characters gives groups 1-2, 3-6
                ' and 7-10. Otherwise the groups are 1-3, 4-6 and 7-10.
                If Mid(S입력전화번호, 1, 2) = StringTable.StringTable.GetResourceString(1262100) Then
                    S입력전화번호 = Mid(S입력전화번호, 1, 2) & StringTable.StringTable.GetResourceString(1262108) & Mid(S입력전화번호, 3, 4) & StringTable.StringTable.GetResourceString(1262114) & Mid(S입력전화번호, 7, 4)
                Else
                    S입력전화번호 = Mid(S입력전화번호, 1, 3) & StringTable.StringTable.GetResourceString(1262120) & Mid(S입력전화번호, 4, 3) & StringTable.StringTable.GetResourceString(1262126) & Mid(S입력전화번호, 7, 4)
                End If
            Case 11
                ' With 11 characters the groups are 1-3, 4-7 and 8-11.
                S입력전화번호 = Mid(S입력전화번호, 1, 3) & StringTable.StringTable.GetResourceString(1262132) & Mid(S입력전화번호, 4, 4) & StringTable.StringTable.GetResourceString(1262138) & Mid(S입력전화번호, 8, 4)
            Case Else
        End Select


    End Sub


    ''' <summary>
    ''' While _isDirtyFare is set, entering sends focus to the next button. Otherwise it only clears
    ''' _focusLocked.
    ''' </summary>
    Private Sub RestoreFocusOnEnter(sender As Object, e As EventArgs)

        If _isDirtyFare = True Then
            GetNextButton().Focus()
        Else
            _focusLocked = False
        End If

    End Sub

    Private Sub OnEnterKeyPressed(sender As Object, e As KeyPressEventArgs)

        ' Blank detail text shows a warning and leaves CustomerDestination unchanged. Otherwise
        ' the untrimmed text becomes the destination before the call routine runs, and the box is
        ' cleared only after that routine returns.
        If e.KeyChar = StringTable.StringTable.GetResourceString(1262144) Then
            If Trim(AddressDetailTextBox().Text) = "" Then
                MsgBox(StringTable.StringTable.GetResourceString(1262150), MsgBoxStyle.Critical)
                Exit Sub
            End If
            AppGlobals.GlobalState.CustomerDestination = AddressDetailTextBox().Text
            호출_고정요금제_통합호출_정리_PB_클릭선택_카드인가_를가지고들어가야된다()
            AddressDetailTextBox().Text = ""

        Else
        End If

    End Sub

    ''' <summary>
    ''' Same rule as RestoreFocusOnEnter: a dirty fare sends focus to the next button, and otherwise
    ''' _focusLocked is cleared.
    ''' </summary>
    Private Sub RestoreFocusOnEnterAlt(sender As Object, e As EventArgs)
        If _isDirtyFare = True Then
            GetNextButton().Focus()
        Else
            _focusLocked = False
        End If

    End Sub

    Private Sub OnRightMouseClick(sender As Object, e As MouseEventArgs)
        ' A right click shows a warning only while the fare is dirty. Other buttons do nothing.
        If e.Button = MouseButtons.Right Then
            If _isDirtyFare = True Then
                MsgBox(StringTable.StringTable.GetResourceString(1262190), MsgBoxStyle.Critical)
            Else
            End If
        End If

    End Sub


    Public Sub 배달가능동_거리요금제_동설정불러오기_거리요금제()
        On Error Resume Next

        ' Runs only for a positive distance-fare customer number. It allows dong selection, shows
        ' and fills the region combo, and disables the detail input so the destination comes from
        ' the combo.
        If AppGlobals.GlobalState.DistanceFareCustomerNo > 0 Then
            AppGlobals.GlobalState.DistanceFareDongSelectable = True
            RegionComboBox().Visible = True

            배달가동_CMB배달가능_지역넣기_거리요금제()

            DetailInputTextBox().Enabled = False
        Else
        End If

    End Sub


    Private Sub OnFormLoad2(sender As Object, e As EventArgs)
        ' Runs four updater steps in this order: write status D, prepare the update file, kill and
        ' relaunch the sub-process, then write status A. The relaunch result is not acted on.
        CallSubUpdate.CallSubUpdater.WriteRequestStatusD()
        CallSubUpdate.CallSubUpdater.EnsureUpdateFileReady()

        If CallSubUpdate.CallSubUpdater.KillAndRunSub(AppGlobals.GlobalState.SubProcessName, AppGlobals.GlobalState.SubProcessPath) Then

        End If

        CallSubUpdate.CallSubUpdater.WriteRequestStatusA()

    End Sub


    '배달가능 추가변경============================================================================================================
    Private Sub OnDropDownAutoSize(sender As System.Object, e As System.EventArgs)


        '==================================================================================
        'Comboxmaxwidth
        '==================================================================================
        RegionComboBox().Items.Remove(StringTable.StringTable.GetResourceString(1262294))
        ' Widens the drop-down to fit its longest item. It first removes one resource entry from
        ' the list. The width starts at the current DropDownWidth, so it only ever grows. The
        ' scrollbar width is added when the items outnumber MaxDropDownItems. For example, an item
        ' measuring 180.6 rounds to 181, plus a 17-pixel scrollbar, giving 198.
        Dim cbo As ComboBox = CType(sender, ComboBox)

        Dim maxWidth As Integer = cbo.DropDownWidth, itemWidth As Integer
        Dim gr As Graphics = cbo.CreateGraphics()
        Dim fnt As Font = cbo.Font

        Dim vertScrollBarWidth As Integer = If(cbo.Items.Count > cbo.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)

        ' Each item is cast to String, so a non-string item would raise InvalidCastException.
        For Each str As String In CType(sender, ComboBox).Items
            itemWidth = CInt(gr.MeasureString(str, fnt).Width) + vertScrollBarWidth
            If maxWidth < itemWidth Then maxWidth = itemWidth
        Next
        ' Frees the Graphics created for measuring.
        gr.Dispose()
        cbo.DropDownWidth = maxWidth
        '==================================================================================

    End Sub

    Private Sub OnDefaultItemFill(sender As Object, e As EventArgs)
        ' Runs only when the combo text is blank. It raises IsComboUpdating and leaves it raised,
        ' removes one resource entry, adds another, and selects a resource entry as the default.
        If RegionComboBox().Text.Trim() = "" Then
            IsComboUpdating = True
            RegionComboBox().Items.Remove(StringTable.StringTable.GetResourceString(1262306))
            RegionComboBox().Items.Add(StringTable.StringTable.GetResourceString(1262318))
            RegionComboBox().SelectedItem = StringTable.StringTable.GetResourceString(1262330)
        End If

    End Sub


    Private Sub OnGridCellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Runs the selection routine for any double-clicked cell, because the cell and row in the
        ' event arguments are never checked.
        DbG동선택후_지명_더블클릭선택()
    End Sub


    Private Sub OnStageChanged(sender As Object, e As EventArgs)
        If ListSelectionIndex = 1 Then
        Else
        End If
    End Sub

End Class

End Namespace
