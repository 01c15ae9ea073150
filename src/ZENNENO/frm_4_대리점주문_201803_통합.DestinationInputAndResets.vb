' Builds the destination text for an order, caps it at 180 characters, stores it in
' AppGlobals.GlobalState and then sets the fare in ResultCount. It also formats typed phone
' numbers by digit count, fills the district combo box from a comma-separated delivery-area list
' and passes a combined string to 아파트읽어오기. Event handlers manage focus, key presses and mouse
' clicks on the destination inputs. The remaining public methods reset panels, buttons, customer
' fields and per-call flags, and send map coordinates to the preview browser. GlobalState and
' private fields such as _destinationConfirmed, _searchMode and _addressMode carry state between
' these methods.
Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The destination builder appends this waypoint to the route text only when it is non-blank
    ''' and not already contained in that text.
    ''' </summary>
    Private _extraWaypoint As String


    Public Sub 목적지추가내용_선결제_쿠폰결제_목적지추가확인_거리요금제()
        ' When a step fails, such as a control or resource lookup, execution moves on to the next
        ' statement. Later steps then use whatever values were built up to that point.
        On Error Resume Next


        Dim 직접입력전화번호, 전체회사금액, 전체경로 As String
        ResultCount = 0

        AppGlobals.GlobalState.DestinationInputMode = 1

        전체회사금액 = ""
        ' The tax box takes precedence: when both boxes are checked, only the tax suffix is used.
        ' When neither is checked, the suffix stays empty.
        If GetIncludeTaxCheckBox().Checked Then
            전체회사금액 = StringTable.StringTable.GetResourceString(1119912)
        ElseIf GetAllowDiscountCheckBox().Checked Then
            전체회사금액 = StringTable.StringTable.GetResourceString(1119928)
        End If
        전체경로 = ""
        ' The helper formats the number in place through ByRef. Writing it back to the box means
        ' the concatenation below reads the formatted number.
        If PhoneInput().Text.Trim <> "" Then
            직접입력전화번호 = PhoneInput().Text.Trim
            고객_직접입력_전화번호_정리하기(직접입력전화번호)
            PhoneInput().Text = 직접입력전화번호
        End If

        전체경로 = GetNoteTextBox().Text

        ' The containment check stops a repeated call from appending the same waypoint twice.
        If _extraWaypoint.Trim = "" Or 전체경로.IndexOf(_extraWaypoint.Trim) >= 0 Then
            ' 추가확인 채크사항 없음
        Else
            전체경로 = 전체경로 & StringTable.StringTable.GetResourceString(1119946) & _extraWaypoint.Trim & StringTable.StringTable.GetResourceString(1119954)
        End If


        Dim 목적지최종 As String
        ' Each of the four remark/phone combinations uses its own separator strings. The
        ' company-amount suffix always comes last.
        If Trim(RemarkTextBox().Text) = "" Then
            If PhoneInput().Text.Trim = "" Then
                전체경로 = 전체경로 & 전체회사금액
            Else
                전체경로 = 전체경로 & StringTable.StringTable.GetResourceString(1119960) & Trim(PhoneInput().Text) & StringTable.StringTable.GetResourceString(1119966) & 전체회사금액
            End If
        Else
            If PhoneInput().Text.Trim = "" Then
                전체경로 = 전체경로 & StringTable.StringTable.GetResourceString(1119972) & Trim(RemarkTextBox().Text) & 전체회사금액
            Else
                전체경로 = 전체경로 & StringTable.StringTable.GetResourceString(1119978) & Trim(RemarkTextBox().Text) & StringTable.StringTable.GetResourceString(1119984) & Trim(PhoneInput().Text) & 전체회사금액
            End If
        End If

        전체경로 = 전체경로.Trim
        목적지최종 = GetDealerComboBox().Text.Replace(StringTable.StringTable.GetResourceString(1119992), "").Trim
        ' A leading copy of the dealer combo text is cut off, so it does not appear twice when
        ' that text is prefixed below. For example, combo "A" with route "A 101" leaves "101". If
        ' the cleaned combo text is empty, IndexOf returns 0 and Substring(0) leaves the route
        ' unchanged.
        If 전체경로.IndexOf(목적지최종) = 0 Then
            전체경로 = 전체경로.Substring(목적지최종.Length).Trim
        End If


        ' When the combo shows this particular resource string, only the route is stored.
        ' Otherwise the combo text and a separator are prefixed.
        If GetDealerComboBox().Text = StringTable.StringTable.GetResourceString(1119998) Then
            AppGlobals.GlobalState.DestinationText = 전체경로
        Else
            AppGlobals.GlobalState.DestinationText = GetDealerComboBox().Text & StringTable.StringTable.GetResourceString(1120010) & 전체경로
        End If


        ' Len counts characters, so a 200-character text keeps its first 180 and a message is
        ' shown. Both branches set _destinationConfirmed.
        If Len(AppGlobals.GlobalState.DestinationText) > 180 Then
            AppGlobals.GlobalState.DestinationText = Mid(AppGlobals.GlobalState.DestinationText, 1, 180)
            MsgBox(StringTable.StringTable.GetResourceString(1120016), MsgBoxStyle.Critical)
            _destinationConfirmed = True
        Else
            _destinationConfirmed = True
        End If


        ' ResultCount starts from BaseFare, and _callStep is set before 대리점상태읽기 runs.
        ResultCount = AppGlobals.GlobalState.BaseFare
        _callStep = 1

        대리점상태읽기()

        ' A zero _dueTicks sends the bonus count, ResultCount and base fare to ComputeTotalPayout.
        ' Any other value replaces ResultCount directly.
        If _dueTicks = 0 Then
            AppSession.CommissionState.ComputeTotalPayout(AppSession.CommissionState.BonusRateCount, ResultCount, AppGlobals.GlobalState.BaseFare)
        Else
            ResultCount = _dueTicks
        End If



    End Sub


    ''' <summary>
    ''' Two resource substrings are removed using case-sensitive binary comparison, then separators
    ''' are inserted by length. Lengths 9, 10 and 11 split as 2-3-4, then 2-4-4 or 3-3-4, then
    ''' 3-4-4. A 10-character number uses 2-4-4 only when its first two characters match a resource
    ''' string. Any other length keeps the cleaned string unchanged.
    ''' </summary>
    Public Sub 고객_직접입력_전화번호_정리하기(ByRef S입력전화번호 As String)

        S입력전화번호 = Trim(Replace(S입력전화번호, StringTable.StringTable.GetResourceString(1120100), "", , , CompareMethod.Binary))
        S입력전화번호 = Trim(Replace(S입력전화번호, StringTable.StringTable.GetResourceString(1120106), "", , , CompareMethod.Binary))
        Select Case Len(S입력전화번호)
            Case 9
                S입력전화번호 = Mid(S입력전화번호, 1, 2) & StringTable.StringTable.GetResourceString(1120112) & Mid(S입력전화번호, 3, 3) & StringTable.StringTable.GetResourceString(1120118) & Mid(S입력전화번호, 6, 4)
            Case 10
                If Mid(S입력전화번호, 1, 2) = StringTable.StringTable.GetResourceString(1120124) Then
                    S입력전화번호 = Mid(S입력전화번호, 1, 2) & StringTable.StringTable.GetResourceString(1120132) & Mid(S입력전화번호, 3, 4) & StringTable.StringTable.GetResourceString(1120138) & Mid(S입력전화번호, 7, 4)
                Else
                    S입력전화번호 = Mid(S입력전화번호, 1, 3) & StringTable.StringTable.GetResourceString(1120144) & Mid(S입력전화번호, 4, 3) & StringTable.StringTable.GetResourceString(1120150) & Mid(S입력전화번호, 7, 4)
                End If

            ' For example, "01012345678" becomes "010", a separator, "1234", a separator, then
            ' "5678".
            Case 11
                S입력전화번호 = Mid(S입력전화번호, 1, 3) & StringTable.StringTable.GetResourceString(1120156) & Mid(S입력전화번호, 4, 4) & StringTable.StringTable.GetResourceString(1120162) & Mid(S입력전화번호, 8, 4)

        End Select

    End Sub

    ''' <summary>
    ''' When direct entry is allowed, focus moves to the print button. Otherwise only
    ''' _isFocusSuppressed is cleared. OnAddressFocus behaves the same way.
    ''' </summary>
    Private Sub OnFieldEnter(ByVal 예약일경우_view_목적지 As System.Object, ByVal E As System.EventArgs)

        If _isDirectEntryAllowed Then
            GetPrintButton2().Focus()
        Else

            _isFocusSuppressed = False
        End If

    End Sub

    ''' <summary>
    ''' Only the key matching the resource character acts. The customer code is stored as
    ''' DestinationText, and the call routine runs before the box is cleared.
    ''' </summary>
    Private Sub OnInputKeyPress(ByVal 목적지직접입력창 As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = StringTable.StringTable.GetResourceString(1120168) Then
            If Trim(GetCustomerCodeBox().Text) = "" Then
                MsgBox(StringTable.StringTable.GetResourceString(1120174), MsgBoxStyle.Critical)
            Else

                AppGlobals.GlobalState.DestinationText = GetCustomerCodeBox().Text


                호출_고정요금제_통합호출_정리_PB_클릭선택_카드인가_를가지고들어가야된다()
                GetCustomerCodeBox().Text = ""
            End If
        Else
        End If
    End Sub

    Private Sub OnAddressFocus(ByVal EnddoteDep As System.Object, ByVal E As System.EventArgs)
        If _isDirectEntryAllowed Then
            GetPrintButton2().Focus()
        Else

            _isFocusSuppressed = False
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows a message only when direct entry is allowed. Any other click does
    ''' nothing.
    ''' </summary>
    Private Sub OnListMouseDown(ByVal 자동완성되는_목적지창 As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            If _isDirectEntryAllowed Then
                MsgBox(StringTable.StringTable.GetResourceString(1120214), MsgBoxStyle.Critical)
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' When DeliveryAreaCount is zero, the form is left unchanged. Otherwise the combo is shown and
    ''' filled, and the note box is disabled.
    ''' </summary>
    Public Sub 배달가능동_거리요금제_동설정불러오기_거리요금제()
        On Error Resume Next
        If AppGlobals.GlobalState.DeliveryAreaCount > 0 Then
            AppGlobals.GlobalState.DeliveryAreaEnabled = True
            GetDealerComboBox().Visible = True


            배달가동_CMB배달가능_지역넣기_거리요금제()
            GetNoteTextBox().Enabled = False
        Else

        End If

    End Sub

    ''' <summary>
    ''' Every comma-separated entry is added to the dealer combo as-is, and a cleaned name is
    ''' derived from each one. Each non-empty name is wrapped in resource strings and joined into
    ''' s아파트. The first name gets a leading separator and later names get a joining one. If any name
    ''' was kept, the string is terminated and passed on.
    ''' </summary>
    Public Sub 배달가동_CMB배달가능_지역넣기_거리요금제()
        Dim i호실, L_n_i As Integer
        Dim s동이름, s아파트, 아파트이름 As String
        Dim 배열콤마() As String

        Dim 콤마됫문자 As String = Trim(AppGlobals.GlobalState.DeliveryAreaList)
        아파트이름 = ""
        s아파트 = ""

        Dim s구분 As String
        Dim i아파트이름길이, S두번째문자길이 As Integer
        Dim s콤바제거아파트 As String

        배열콤마 = 콤마됫문자.Split(","c)

        s구분 = ""

        L_n_i = 배열콤마.Length

        ' Clearing first keeps repeated calls from duplicating items.
        GetDealerComboBox().Items.Clear()

        For i호실 = 0 To L_n_i - 1

            GetDealerComboBox().Items.Add(배열콤마(i호실))
            아파트이름 = 배열콤마(i호실)

            s동이름 = Trim(Replace(아파트이름, StringTable.StringTable.GetResourceString(1120318), ""))

            i아파트이름길이 = 0
            s콤바제거아파트 = ""
            S두번째문자길이 = 0

            i아파트이름길이 = Len(Trim(s동이름))

            If i아파트이름길이 > 0 Then
                ' Only the length counter is reduced here; the name itself is not shortened. Take
                ' "XYZ" where Z matches: the length becomes 2. If Y is one of the four characters
                ' below, the name is cut to "X". Otherwise it stays "XYZ".
                If Mid(s동이름, i아파트이름길이, 1) = StringTable.StringTable.GetResourceString(1120324) Then
                    i아파트이름길이 = i아파트이름길이 - 1
                End If
            End If

            If i아파트이름길이 > 1 Then

                s콤바제거아파트 = Mid(s동이름, i아파트이름길이, 1)

                If Mid(s동이름, i아파트이름길이, 1) = StringTable.StringTable.GetResourceString(1120330) Or Mid(s동이름, i아파트이름길이, 1) = StringTable.StringTable.GetResourceString(1120336) Or Mid(s동이름, i아파트이름길이, 1) = StringTable.StringTable.GetResourceString(1120342) Or Mid(s동이름, i아파트이름길이, 1) = StringTable.StringTable.GetResourceString(1120348) Then
                    S두번째문자길이 = i아파트이름길이 - 1
                    s동이름 = Mid(s동이름, 1, S두번째문자길이)

                End If
            Else
                S두번째문자길이 = i아파트이름길이
            End If

            ' Only the first entry added gets the leading separator; every later entry uses the
            ' joining one.
            If s아파트 = "" Then
                s구분 = StringTable.StringTable.GetResourceString(1120354)

            Else
                s구분 = StringTable.StringTable.GetResourceString(1120372)
            End If

            If s동이름 <> "" Then
                s아파트 = s아파트 & s구분 & StringTable.StringTable.GetResourceString(1120384) & s동이름 & StringTable.StringTable.GetResourceString(1120410)
            End If

        Next i호실

        If s아파트 <> "" Then
            ' When a VB For loop finishes, its counter sits one past the end, so i호실 equals the
            ' entry count here. Split always returns at least one entry, so a blank list adds one
            ' empty combo item and leaves s아파트 empty.
            s아파트 = s아파트 & StringTable.StringTable.GetResourceString(1120420)
            아파트읽어오기(s아파트, i호실)
        End If

    End Sub


    ''' <summary>
    ''' Status D is written, the update file is prepared and the sub program is restarted by name
    ''' and path. Status A is then written whatever the restart returned.
    ''' </summary>
    Private Sub OnSubmitRouteClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CallSubUpdate.CallSubUpdater.WriteRequestStatusD()
        CallSubUpdate.CallSubUpdater.EnsureUpdateFileReady()

        If CallSubUpdate.CallSubUpdater.KillAndRunSub(AppGlobals.GlobalState.SubProgramName, AppGlobals.GlobalState.SubProgramPath) Then

        End If

        CallSubUpdate.CallSubUpdater.WriteRequestStatusA()

    End Sub

    ''' <summary>
    ''' After one resource item is removed, the dropdown width grows to fit the widest measured
    ''' item. The scrollbar width is added when the item count exceeds MaxDropDownItems. The width
    ''' never shrinks below its current value.
    ''' </summary>
    Private Sub OnComboDropDown(ByVal cmb동선택창 As System.Object, ByVal E As System.EventArgs)

        GetDealerComboBox().Items.Remove(StringTable.StringTable.GetResourceString(1120430))

        Dim g, dd As Integer
        Dim ITM As String
        Dim objGraphics As System.Drawing.Graphics
        Dim f0 As System.Drawing.Font

        With CType(cmb동선택창, System.Windows.Forms.ComboBox)
            dd = .DropDownWidth
            objGraphics = .CreateGraphics()
            f0 = .Font
            g = If(.Items.Count > .MaxDropDownItems, System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, 0)


            ' Each item is read as a String, so every item in the list must be a string.
            For Each ITM In CType(cmb동선택창, System.Windows.Forms.ComboBox).Items
                Dim ww As Integer = CInt(objGraphics.MeasureString(ITM, f0).Width) + g
                If dd < ww Then dd = ww
            Next
            .DropDownWidth = dd
            objGraphics.Dispose()
        End With
    End Sub


    ''' <summary>
    ''' A blank combo sets IsSearchMatched, swaps one resource item for another and selects an item
    ''' by a third resource string.
    ''' </summary>
    Private Sub OnDistrictLeave(ByVal EndooccmbgoogPart As System.Object, ByVal E As System.EventArgs)

        If GetDealerComboBox().Text.Trim() = "" Then


            IsSearchMatched = True
            GetDealerComboBox().Items.Remove(StringTable.StringTable.GetResourceString(1120442))
            GetDealerComboBox().Items.Add(StringTable.StringTable.GetResourceString(1120454))
            GetDealerComboBox().SelectedItem = StringTable.StringTable.GetResourceString(1120466)

        Else


        End If


    End Sub


    Private Sub OnGridCellDoubleClick(ByVal eview As System.Object, ByVal E As System.Windows.Forms.DataGridViewCellEventArgs)


        DbG동선택후_지명_더블클릭선택()

    End Sub

    ''' <summary>
    ''' This button path sets _addressMode to 1 before the shared selection routine; the grid
    ''' double-click leaves it unchanged.
    ''' </summary>
    Private Sub OnSelectionConfirmClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        _addressMode = 1
        '목적지 바로 여기로~~ 버튼에서 선택된 경우 포커스 그냥 포섬으로 이동..

        DbG동선택후_지명_더블클릭선택()
    End Sub
    ''' <summary>
    ''' The save button is only shown here, never hidden. 초기화시_도착지_금액_목적지_변수정리 hides it and sets
    ''' _searchMode back to 0.
    ''' </summary>
    Private Sub OnDestinationVisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _searchMode = 1 Then
            GetSaveButton3().Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Both call buttons set _isCardCall before the shared routine runs, so any new call path must
    ''' set the flag first.
    ''' </summary>
    Private Sub OnGeneralCallClick(ByVal cmb동선택창 As System.Object, ByVal e As System.EventArgs)

        _isCardCall = False
        호출_종류에_다른_구분_일반호출_카드호출()

    End Sub

    Private Sub OnCardCallClick(ByVal 카드호출클릭시점_번호선택 As System.Object, ByVal e As System.EventArgs)


        _isCardCall = True

        호출_종류에_다른_구분_일반호출_카드호출()

    End Sub


    ''' <summary>
    ''' Clears the per-call flags. This includes the _addressMode value set by the selection confirm
    ''' button.
    ''' </summary>
    Public Sub 전표_호출후_변수초기화()
        _addressMode = 0
        _hasCustomerSelection = False
    End Sub

    ''' <summary>
    ''' Hides the footer and blanks all 21 customer fields in GlobalState.
    ''' </summary>
    Public Sub 고객관리_변수_초기화()


        GetFooterPanel().Visible = False

        AppGlobals.GlobalState.CustomerField01 = ""
        AppGlobals.GlobalState.CustomerField02 = ""
        AppGlobals.GlobalState.CustomerField03 = ""
        AppGlobals.GlobalState.CustomerField04 = ""
        AppGlobals.GlobalState.CustomerField05 = ""
        AppGlobals.GlobalState.CustomerField06 = ""
        AppGlobals.GlobalState.CustomerField07 = ""
        AppGlobals.GlobalState.CustomerField08 = ""
        AppGlobals.GlobalState.CustomerField09 = ""
        AppGlobals.GlobalState.CustomerField10 = ""
        AppGlobals.GlobalState.CustomerField11 = ""
        AppGlobals.GlobalState.CustomerField12 = ""
        AppGlobals.GlobalState.CustomerField13 = ""
        AppGlobals.GlobalState.CustomerField14 = ""
        AppGlobals.GlobalState.CustomerField15 = ""
        AppGlobals.GlobalState.CustomerField16 = ""
        AppGlobals.GlobalState.CustomerField17 = ""
        AppGlobals.GlobalState.CustomerField18 = ""
        AppGlobals.GlobalState.CustomerField19 = ""
        AppGlobals.GlobalState.CustomerField20 = ""
        AppGlobals.GlobalState.CustomerField21 = ""

    End Sub

    Private Sub OnFormLoad2(ByVal 초기화버튼 As System.Object, ByVal E As System.EventArgs)

        제일처음_기본화면설정하기20150515()

    End Sub

    ''' <summary>
    ''' Hides the panels and moves the preview browser onto the order tab page. The areas are drawn
    ''' first, then _mapLatitude and _mapLongitude are sent in two script calls.
    ''' </summary>
    Public Sub 거리요금제_읽은_가나다지역_없는_기본_거리요금제_첫화면_표시하기()

        SummaryPanel().Visible = False
        OrderPanel().Visible = False

        GetPreviewBrowser2().Parent = GetOrderTabPage()
        GetPreviewBrowser2().BringToFront()


        wwwmap지도위치정하기(1)
        GetButtonPanel().Visible = False
        If GetContentPanel().Visible = True Then
            GetContentPanel().Visible = False
        End If

        GetHeaderPanel().Visible = False

        GetFooterPanel().Visible = False
        GetToolbarPanel().Visible = False
        SummaryPanel().Visible = False


        cmb_동선택_text를_동선택_으로표시하기()

        해당상점예외지역_전체그리기()


        LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetPreviewBrowser2(), _mapLatitude, _mapLongitude)
        LayoutHelpers.BrowserScriptHelper.InvokeScriptWithLabel(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, 0)
    End Sub

    ''' <summary>
    ''' Resetting _searchMode keeps OnDestinationVisibleChanged from showing the save button again
    ''' until the mode is set back to 1.
    ''' </summary>
    Public Sub 초기화시_도착지_금액_목적지_변수정리()

        If GetSaveButton3().Visible = True Then
            GetSaveButton3().Visible = False
        End If

        _searchMode = 0

        GetCustomerCodeBox().Text = ""
        GetNoteTextBox().Text = ""


    End Sub
    ''' <summary>
    ''' Shows the order panel in front with the new-order button and customer code box. The dealer
    ''' combo, note box and content panel are hidden.
    ''' </summary>
    Public Sub 초기화면_고정요금제_전용방식_화면선택()
        If GetButtonPanel().Visible = True Then

        Else

            GetButtonPanel().Visible = True

        End If

        OrderPanel().Visible = True
        OrderPanel().BringToFront()
        GetContentPanel().Visible = False
        GetCustomerCodeBox().Text = ""
        GetDealerComboBox().Visible = False
        GetNoteTextBox().Visible = False
        GetNewOrderButton().Visible = True
        GetCustomerCodeBox().Visible = True

    End Sub

    ''' <summary>
    ''' The buttons are made visible but disabled, and the save button is hidden.
    ''' </summary>
    Public Sub 호출버턴_초기화하기()


        GetButtonPanel().Visible = True
        GetDealerComboBox().Visible = True
        GetDealerComboBox().Enabled = False
        GetCallButton().Enabled = False

        GetPrintButton2().Visible = True
        GetCloseButton3().Visible = True
        GetPrintButton2().Enabled = False
        GetCloseButton3().Enabled = False

        GetSaveButton3().Visible = False
    End Sub


    Public Sub 대리점_지도_위치표시_프로그램초기_상점이선택되기전()
        GetOrderGrid2().Visible = False
        GetPreviewBrowser2().Top = 160
        ' The browser fills the tab below its 160 top. For example, a tab 700 high gives 700 - 175
        ' - 5 = 520.
        GetPreviewBrowser2().Height = GetMainTabControl().Height - 175 - 5
        GetPreviewBrowser2().Left = 1
        GetPreviewBrowser2().BringToFront()


        ' The store coordinates are sent with the labelled call first, the reverse of the order
        ' used in 거리요금제_읽은_가나다지역_없는_기본_거리요금제_첫화면_표시하기.
        LayoutHelpers.BrowserScriptHelper.InvokeScriptWithLabel(GetPreviewBrowser2(), AppGlobals.GlobalState.StoreLatitude, AppGlobals.GlobalState.StoreLongitude, 0)
        LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetPreviewBrowser2(), AppGlobals.GlobalState.StoreLatitude, AppGlobals.GlobalState.StoreLongitude)


        _exceptionListLoaded = True
    End Sub

End Class
End Namespace
