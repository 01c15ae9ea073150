' Lays out the controls on the order tab page, positions the map browser, builds the shared order
' memo and routes on-screen key input into one of two text boxes. The layout methods re-parent
' every control onto GetOrderTabPage and place it at fixed offsets, so they run before any later
' visibility or height change. 목적지추가내용_선결제_쿠폰결제_목적지추가확인_고정요금제 reads the same checkboxes and text
' boxes that the key-pad handler fills and writes the result to AppGlobals.GlobalState.OrderMemo.
' _additionalInputMode is the shared switch: the add-content handlers set it to 1, and the key-pad
' handler reads it to choose RemarkTextBox over PhoneInput.
Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Places GetPreviewBrowser2 in one of two vertical layouts: 0 leaves room for the controls
    ''' above the map, and any other value raises it almost to the top of the tab.
    ''' </summary>
    Public Sub wwwmap지도위치정하기(ByVal I_설정 As Integer)
        '-------------------------------------------------------------   
        '==> I_설정 : 0 지도실행, 1: 지도+엑셀DB결과검색창

        If I_설정 = 0 Then
            GetPreviewBrowser2.Top = 160
            ' The map height follows the tab control's current height, so calling this again after
            ' a resize refits it. For example, a tab height of 600 gives 600 - 175 - 5 = 420
            ' pixels, starting at 160.
            GetPreviewBrowser2.Height = GetMainTabControl.Height - 175 - 5
            ' BringToFront keeps the map above any panel that overlaps it at this position.
            GetPreviewBrowser2.BringToFront()
        Else

            GetPreviewBrowser2.Top = 30
            ' With a tab height of 600 this gives 600 - 46 - 5 = 549 pixels from Top 30, so the
            ' map covers most of the tab.
            GetPreviewBrowser2.Height = GetMainTabControl.Height - 46 - 5
            GetPreviewBrowser2.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Re-parents each control onto GetOrderTabPage and resets its position, so the order tab
    ''' returns to one fixed layout no matter where the controls were moved before.
    ''' </summary>
    Public Sub 초기_모든_버턴_위치초기화()

        ' Setting Parent before Top and Left makes the coordinates relative to GetOrderTabPage
        ' rather than to any earlier container.
        GetDealerComboBox.Parent = GetOrderTabPage
        GetDealerComboBox.Top = 3
        GetDealerComboBox.Left = 0

        GetNoteTextBox.Parent = GetOrderTabPage
        GetNoteTextBox.Top = 4
        GetNoteTextBox.Left = 92

        LotNumberTextBox.Parent = GetOrderTabPage
        LotNumberTextBox.Top = 3
        LotNumberTextBox.Left = 280

        GetNewOrderButton.Parent = GetOrderTabPage
        GetNewOrderButton.Top = 3
        GetNewOrderButton.Left = 0

        GetOrderGrid2.Parent = GetOrderTabPage
        ' Controls that overlap are stacked by their BringToFront calls, so a control handled
        ' later in this method ends up above one handled earlier.
        GetOrderGrid2.BringToFront()
        GetOrderGrid2.Top = 163
        GetOrderGrid2.Left = 1
        ' The grid height follows the tab control, so a 600-pixel tab leaves 600 - 192 = 408
        ' pixels for the grid below Top 163.
        GetOrderGrid2.Height = GetMainTabControl.Height - 192

        GetContentPanel.Parent = GetOrderTabPage
        GetContentPanel.Top = 34
        GetContentPanel.Left = 0
        GetContentPanel.BringToFront()

        GetCustomerGrid.Parent = GetOrderTabPage
        GetCustomerGrid.BringToFront()
        GetCustomerGrid.Left = 1
        GetCustomerGrid.Top = 35

        GetFooterPanel.Parent = GetOrderTabPage
        GetFooterPanel.BringToFront()
        GetFooterPanel.Left = 1
        GetFooterPanel.Top = 34

        GetToolbarPanel.Parent = GetOrderTabPage
        GetToolbarPanel.BringToFront()
        GetToolbarPanel.Left = 1
        GetToolbarPanel.Top = 131

        GetHeaderPanel.Parent = GetOrderTabPage
        GetHeaderPanel.BringToFront()
        GetHeaderPanel.Top = 159
        GetHeaderPanel.Left = 1
        GetHeaderPanel.BackColor = System.Drawing.Color.FromArgb(255, 255, 220)

        GetButtonPanel.Parent = GetOrderTabPage
        GetButtonPanel.BringToFront()
        GetButtonPanel.Left = -1
        GetButtonPanel.Top = 33

        SummaryPanel.Parent = GetOrderTabPage
        SummaryPanel.Top = 33
        SummaryPanel.Left = 1
        SummaryPanel.BringToFront()

        OrderPanel.Parent = GetOrderTabPage
        ' OrderPanel and PreviewBrowser share the vertical offset held in ExtraButtonIndex rather
        ' than a fixed number.
        OrderPanel.Top = ExtraButtonIndex
        OrderPanel.Left = -1
        OrderPanel.BringToFront()

        PreviewBrowser.Parent = GetOrderTabPage
        PreviewBrowser.BringToFront()
        PreviewBrowser.Top = ExtraButtonIndex
        ' Height and Width come from the tab page and from GetButtonPanel, so this line must run
        ' after GetButtonPanel has its final size.
        PreviewBrowser.Height = GetOrderTabPage.Height - 45
        PreviewBrowser.Width = GetButtonPanel.Width - 4
        PreviewBrowser.Left = 0

        GetCustomerCodeBox.Parent = GetOrderTabPage
        GetCustomerCodeBox.Top = 3
        GetCustomerCodeBox.Left = 70

        ' GetSaveButton3 is moved without being re-parented, so it stays in whatever container
        ' already holds it.
        GetSaveButton3.Top = 0
        GetSaveButton3.Left = 317


    End Sub

    ''' <summary>
    ''' Each call shortens the map browser by one pixel, so repeated calls shrink it step by step.
    ''' </summary>
    Private Sub ShrinkMapHeight(ByVal e As Object, ByVal g As System.EventArgs)

        GetPreviewBrowser2.Height = GetPreviewBrowser2.Height - 1
    End Sub


    ''' <summary>
    ''' Rebuilds AppGlobals.GlobalState.OrderMemo from the form fields for one of three modes: 0, 1
    ''' or 2. Any other value matches no Case and leaves the memo unchanged.
    ''' </summary>
    Public Sub 목적지추가내용_선결제_쿠폰결제_목적지추가확인_고정요금제(ByVal I_요금제방식 As Integer)

        'I_요금제방식: 0: 쿠폰결제, 1: 선결제, 2: 고정요금제

        Dim S_요금제구분 As String
        Dim s_추가금액 As String
        Dim S_추가상세내용 As String
        Dim S_출발지동_번지내용 As String

        ' Every branch ends by capping the memo at 180 characters, because the memo is assembled
        ' from free user text of any length.
        Select Case I_요금제방식
            '=================================================================
            Case 0 'condition = "쿠폰결제" 
            '=================================================================
            S_요금제구분 = ""

            ' Only one suffix is used: when both checkboxes are checked, the ElseIf lets the first
            ' one win.
            If Me.GetShowClosedCheckBox.Checked = True Then
                S_요금제구분 = StringTable.StringTable.GetResourceString(1119510)
            ElseIf Me.GetSelectAllCheckBox.Checked = True Then
                S_요금제구분 = StringTable.StringTable.GetResourceString(1119526)
            End If

            ' With no search text, the memo holds only the customer code, a separator chosen by
            ' PrepaidMode, and the suffix. Otherwise the trimmed search text is inserted before
            ' the suffix.
            If Me.GetSearchTextBox.Text.Trim = "" Then
                If AppGlobals.GlobalState.PrepaidMode = 1 Then
                    AppGlobals.GlobalState.OrderMemo = GetCustomerCodeBox.Text & StringTable.StringTable.GetResourceString(1119544) & S_요금제구분
                Else
                    AppGlobals.GlobalState.OrderMemo = GetCustomerCodeBox.Text & StringTable.StringTable.GetResourceString(1119550) & S_요금제구분
                End If
            Else

                If AppGlobals.GlobalState.PrepaidMode = 1 Then
                    AppGlobals.GlobalState.OrderMemo = GetCustomerCodeBox.Text & StringTable.StringTable.GetResourceString(1119556) & Trim(GetSearchTextBox.Text) & S_요금제구분
                Else
                    AppGlobals.GlobalState.OrderMemo = GetCustomerCodeBox.Text & StringTable.StringTable.GetResourceString(1119562) & Trim(GetSearchTextBox.Text) & S_요금제구분
                End If
            End If
            '-------------------------------------------------------------------------------
            If Len(AppGlobals.GlobalState.OrderMemo) > 180 Then
                ' Mid keeps the first 180 characters, so a 200-character memo loses its last 20,
                ' including any suffix appended at the end.
                AppGlobals.GlobalState.OrderMemo = Mid(AppGlobals.GlobalState.OrderMemo, 1, 180)
            End If

            '=================================================================
            Case 1 'condition = "선결제"  
            '=================================================================
            s_추가금액 = ""

            If Me.GetIncludeTaxCheckBox.Checked = True Then
                s_추가금액 = StringTable.StringTable.GetResourceString(1119568)
            ElseIf Me.GetAllowDiscountCheckBox.Checked = True Then
                s_추가금액 = StringTable.StringTable.GetResourceString(1119584)
            End If
            ' In this mode the memo starts with the dealer combo text instead of the customer
            ' code.
            S_출발지동_번지내용 = GetDealerComboBox.Text

            ' The four branches cover every mix of empty and filled remark and phone text. A field
            ' that is blank after trimming, together with its separator, is left out entirely.
            If RemarkTextBox.Text.Trim = "" Then
                If PhoneInput.Text.Trim = "" Then
                    AppGlobals.GlobalState.OrderMemo = S_출발지동_번지내용 & StringTable.StringTable.GetResourceString(1119602) & Me.GetNoteTextBox.Text & s_추가금액
                Else
                    AppGlobals.GlobalState.OrderMemo = S_출발지동_번지내용 & StringTable.StringTable.GetResourceString(1119608) & Me.GetNoteTextBox.Text & StringTable.StringTable.GetResourceString(1119614) & PhoneInput.Text.Trim & StringTable.StringTable.GetResourceString(1119620) & s_추가금액
                End If
            Else
                If PhoneInput.Text.Trim = "" Then
                    AppGlobals.GlobalState.OrderMemo = S_출발지동_번지내용 & StringTable.StringTable.GetResourceString(1119626) & Me.GetNoteTextBox.Text & StringTable.StringTable.GetResourceString(1119632) & Trim(RemarkTextBox.Text) & s_추가금액
                Else
                    AppGlobals.GlobalState.OrderMemo = S_출발지동_번지내용 & StringTable.StringTable.GetResourceString(1119638) & Me.GetNoteTextBox.Text & StringTable.StringTable.GetResourceString(1119644) & Trim(RemarkTextBox.Text) & StringTable.StringTable.GetResourceString(1119650) & PhoneInput.Text.Trim & StringTable.StringTable.GetResourceString(1119656) & s_추가금액
                End If
            End If
            '-------------------------------------------------------------------------------

            If Len(AppGlobals.GlobalState.OrderMemo) > 180 Then
                AppGlobals.GlobalState.OrderMemo = Mid(AppGlobals.GlobalState.OrderMemo, 1, 180)
            End If


            '=================================================================
            Case 2 'condition = "고정요금제"
            '=================================================================

            S_추가상세내용 = ""

            ' Same checkbox precedence as mode 1, but with its own suffix strings.
            If Me.GetIncludeTaxCheckBox.Checked = True Then
                S_추가상세내용 = StringTable.StringTable.GetResourceString(1119662)
            ElseIf Me.GetAllowDiscountCheckBox.Checked = True Then
                S_추가상세내용 = StringTable.StringTable.GetResourceString(1119678)
            End If

            If RemarkTextBox.Text.Trim = "" Then
                If PhoneInput.Text.Trim = "" Then
                    ' In this mode the memo starts with the note text and has no leading combo or
                    ' customer-code part.
                    AppGlobals.GlobalState.OrderMemo = Me.GetNoteTextBox.Text & S_추가상세내용

                Else
                    AppGlobals.GlobalState.OrderMemo = Me.GetNoteTextBox.Text & StringTable.StringTable.GetResourceString(1119696) & PhoneInput.Text.Trim & S_추가상세내용
                End If
            Else
                If PhoneInput.Text.Trim = "" Then
                    AppGlobals.GlobalState.OrderMemo = Me.GetNoteTextBox.Text & StringTable.StringTable.GetResourceString(1119702) & Trim(RemarkTextBox.Text) & S_추가상세내용
                Else
                    AppGlobals.GlobalState.OrderMemo = Me.GetNoteTextBox.Text & StringTable.StringTable.GetResourceString(1119708) & Trim(RemarkTextBox.Text) & StringTable.StringTable.GetResourceString(1119714) & PhoneInput.Text.Trim & S_추가상세내용

                End If
            End If
            '-------------------------------------------------------------------------------

            If AppGlobals.GlobalState.PrepaidMode = 1 Then
                ' Only this mode, with PrepaidMode equal to 1, overwrites Longitude and Latitude,
                ' using the values held in _contactEmail and _contactPhone.
                Longitude = _contactEmail
                Latitude = _contactPhone

            End If

            If Len(AppGlobals.GlobalState.OrderMemo) > 180 Then
                AppGlobals.GlobalState.OrderMemo = Mid(AppGlobals.GlobalState.OrderMemo, 1, 180)
            End If
            '--------------------------------------------------------------------------------- 

        End Select
    End Sub


    Private Sub OnFirstOptionChanged(ByVal e As Object, ByVal g As System.EventArgs)


        ' Together with OnSecondOptionChanged, keeps the two checkboxes mutually exclusive:
        ' checking one clears the other, while unchecking leaves both alone.
        If Me.GetShowClosedCheckBox.Checked = True Then
            Me.GetSelectAllCheckBox.Checked = False
        End If

    End Sub

    Private Sub OnSecondOptionChanged(ByVal e As Object, ByVal g As System.EventArgs)

        If Me.GetSelectAllCheckBox.Checked = True Then
            Me.GetShowClosedCheckBox.Checked = False
        End If
    End Sub



    ''' <summary>
    ''' Sets AppGlobals.GlobalState.HasStarSurcharge from the selected dealer combo text and applies
    ''' the surcharge when that text ends with a specific marker.
    ''' </summary>
    Public Sub 선택된_동이름에_별표_추가할증이_있는지검사한다()
        '-------------------------------------------------------------------------
        ' 1. 별표(*) 추가할증 체크 
        '-------------------------------------------------------------------------

        Dim S_선택된동이름 As String = ""
        Dim I_선택된동이름_길이 As Integer = 0

        ' The flag is cleared first, so a surcharge from an earlier selection does not carry over
        ' when the current text has no marker.
        AppGlobals.GlobalState.HasStarSurcharge = False

        ' An empty combo text and one particular resource string both skip the check, leaving the
        ' flag False.
        If GetDealerComboBox.Text <> "" And GetDealerComboBox.Text <> StringTable.StringTable.GetResourceString(1119720) Then

            S_선택된동이름 = Trim(GetDealerComboBox.Text)
            I_선택된동이름_길이 = Len(Trim(GetDealerComboBox.Text))

            ' A trimmed text of one character is never tested, so a lone marker on its own does
            ' not set the flag.
            If I_선택된동이름_길이 > 1 Then

                ' Mid at position equal to the length takes the last character. For example, a
                ' trimmed text of length 5 compares character 5 with the marker.
                If Mid(S_선택된동이름, I_선택된동이름_길이, 1) = StringTable.StringTable.GetResourceString(1119732) Then
                    AppGlobals.GlobalState.HasStarSurcharge = True

                    ' The name passed on still ends with the marker, together with _agencyCode.
                    App.Configuration.RecordLoader.ApplyStarSurcharge(S_선택된동이름, _agencyCode)

                End If

            Else

            End If
        End If

        '==============================================================================
    End Sub


    '-------------------------------------------------------------------------
    Public Sub 검색후_화면정리()

        ' Resets the screen after a search: it hides the toolbar, shows GetButton11 and the note
        ' box, selects RadioOptionE and clears _isClosing.
        GetToolbarPanel.Visible = False

        GetButton11.Visible = True

        지역선택버턴자동조절(40)

        GetNoteTextBox.Visible = True

        RadioOptionE.Checked = True

        Me._isClosing = False
    End Sub
    '-------------------------------------------------------------------------

    Public Sub 동이름_주소_번지구분하기(ByVal S_주소 As String, ByRef S_구분된동이름 As String, ByRef S_구분된번지 As String)
        ' Splits an address into a combo item and the text after it. Both outputs start empty and
        ' stay empty when no combo item appears in the address.
        S_구분된동이름 = ""
        S_구분된번지 = ""
        Dim i As Integer = 0
        Dim I_번지시작위치 As Integer
        Dim S_구분된번지_검색전 As String

        ' Items are searched in combo order and the first one found wins, so an earlier item that
        ' is contained in a longer later item takes precedence.
        For i = 0 To GetDealerComboBox.Items.Count - 1

            I_번지시작위치 = InStr(S_주소, CStr(GetDealerComboBox.Items(i)))

            If I_번지시작위치 > 0 Then
                S_구분된동이름 = CStr(GetDealerComboBox.Items(i))
                S_구분된번지_검색전 = ""
                ' InStr gives a 1-based position and Mid keeps the text from the match onward, so
                ' anything before the match is dropped. Replace then removes every occurrence of
                ' the item. For "AB 12-3" with the item "AB" at position 1, the result is "12-3".
                S_구분된번지 = Trim(Replace(Mid(S_주소, I_번지시작위치, Len(S_주소) - I_번지시작위치 + 1), S_구분된동이름, ""))
                Exit Sub
            End If
        Next
    End Sub


    Private Sub OnAddContentClicked(ByVal e As Object, ByVal g As System.EventArgs)

        ' Mode 1 routes later key-pad input into RemarkTextBox.
        Me._additionalInputMode = 1
        추가내용_입력창_열리기()

    End Sub

    Private Sub OnAddContentItemClicked(ByVal e As Object, ByVal g As System.EventArgs)
        Me._additionalInputMode = 1
        추가내용_입력창_열리기()
    End Sub

    Public Sub 추가내용_입력창_열리기()
        ' Hides the map and shows the input panel. The two checkboxes are cleared only when the
        ' panel was hidden, so reopening an open panel keeps their state.
        GetPreviewBrowser2.Visible = False
        GetCloseButton2.Width = 151

        If Me.GetHeaderPanel.Visible = True Then
        Else

            GetIncludeTaxCheckBox.Checked = False
            GetAllowDiscountCheckBox.Checked = False

        End If

        '목적지 추가 입력창 화면에 보여주기
        GetHeaderPanel.Visible = True

    End Sub


    ''' <summary>
    ''' Handles every key-pad button by reading a property of the sender through late binding. It
    ''' then applies the key to either RemarkTextBox or PhoneInput, depending on
    ''' _additionalInputMode.
    ''' </summary>
    Private Sub OnKeyPadButtonClick(ByVal e As Object, ByVal g As System.EventArgs)
        '[추가입력 체크]

        Dim I_구분문자위치 As Integer = 0
        Dim S_고정요금제_체크문자열 As String = ""

        I_구분문자위치 = 0

        '- '[ ] 시작위치확인
        I_구분문자위치 = InStr(CStr(CallByName(e, StringTable.StringTable.GetResourceString(1119738), CallType.Get)), StringTable.StringTable.GetResourceString(1119750))

        '----------------------------------------------------------------------------------
        S_고정요금제_체크문자열 = Mid(CStr(CallByName(e, StringTable.StringTable.GetResourceString(1119756), CallType.Get)), I_구분문자위치 + 1, Len(CallByName(e, StringTable.StringTable.GetResourceString(1119768), CallType.Get)) - I_구분문자위치 + 1)
        '----------------------------------------------------------------------------------


        Dim S_추가내용입력영역 As String = ""
        Dim S_선택된고정요금제_동물확장형 As String

        ' Any mode other than 1, including the default 0, targets PhoneInput.
        If Me._additionalInputMode = 1 Then

            S_추가내용입력영역 = RemarkTextBox.Text

        Else
            S_추가내용입력영역 = PhoneInput.Text

        End If

        S_선택된고정요금제_동물확장형 = S_고정요금제_체크문자열

        Select Case S_선택된고정요금제_동물확장형

            Case StringTable.StringTable.GetResourceString(1119780)

                ' This key removes the last character. The guard keeps Mid from getting a length
                ' of -1 on empty text.
                If S_추가내용입력영역 <> "" Then

                    S_추가내용입력영역 = Mid(S_추가내용입력영역, 1, Len(S_추가내용입력영역) - 1)
                End If

                '============================================

            Case StringTable.StringTable.GetResourceString(1119788)

                S_추가내용입력영역 = S_추가내용입력영역 + StringTable.StringTable.GetResourceString(1119798)

                '============================================

            Case StringTable.StringTable.GetResourceString(1119804)

                S_추가내용입력영역 = S_추가내용입력영역 + StringTable.StringTable.GetResourceString(1119810)


                '============================================

            Case StringTable.StringTable.GetResourceString(1119816)

                S_추가내용입력영역 = S_추가내용입력영역 + StringTable.StringTable.GetResourceString(1119824)

                '============================================

            Case StringTable.StringTable.GetResourceString(1119830)

                S_추가내용입력영역 = S_추가내용입력영역 + StringTable.StringTable.GetResourceString(1119838)

                '============================================

            Case StringTable.StringTable.GetResourceString(1119844)

                S_추가내용입력영역 = S_추가내용입력영역 + StringTable.StringTable.GetResourceString(1119852)

                '============================================

            Case StringTable.StringTable.GetResourceString(1119858)

                S_추가내용입력영역 = S_추가내용입력영역 + StringTable.StringTable.GetResourceString(1119864)
                '============================================

            Case StringTable.StringTable.GetResourceString(1119870)
                S_추가내용입력영역 = S_추가내용입력영역 + StringTable.StringTable.GetResourceString(1119878)

                '============================================

            Case StringTable.StringTable.GetResourceString(1119884)
                S_추가내용입력영역 = S_추가내용입력영역 + StringTable.StringTable.GetResourceString(1119890)

                '============================================

            Case StringTable.StringTable.GetResourceString(1119896)
                S_추가내용입력영역 = S_추가내용입력영역 + StringTable.StringTable.GetResourceString(1119906)

                '============================================
            Case Else

                ' Keys that match no listed case append their own extracted text unchanged.
                S_추가내용입력영역 = S_추가내용입력영역 + S_고정요금제_체크문자열

                '============================================

        End Select

        If Me._additionalInputMode = 1 Then

            RemarkTextBox.Text = S_추가내용입력영역

            ' Moving SelectionStart to the end keeps the caret after the newly appended text
            ' instead of at the start of the replaced value.
            RemarkTextBox.SelectionStart = RemarkTextBox.Text.Length    ' 커서 포커스 마지막 으로 이동

        Else
            PhoneInput.Text = S_추가내용입력영역
            PhoneInput.SelectionStart = PhoneInput.Text.Length   ' 커서 포커스 마지막 으로 이동

        End If

    End Sub


End Class
End Namespace
