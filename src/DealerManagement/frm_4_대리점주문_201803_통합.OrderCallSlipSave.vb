' Saves an order call slip and then closes the form. 호출_거리요금제_일반선택 checks for a note, confirms the
' destination and may run the card payment dialog. It then clears GlobalState.IsConfirmed2 and
' calls 호출하기_전표저장시작점_20150825_main. That routine runs a chain of checks over form fields and
' shared GlobalState values, and any failing check shows a message and stops it. It then totals
' surcharges, calls 호출하기, withdraws the received amount and posts fee records. Because the main
' routine returns no status, the caller still runs 거리요금제선택2 and the screen reset when a check
' stopped it.
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form


    Public Sub 호출하기_전표저장시작점_20150825_main()

        Dim i As Integer

        Dim lngTemp1 As Long
        Dim lngTemp2 As Long

        Dim strTemp As String

        Dim temp_SMS메시지 As String


        _addressMode = 0

        ' The discount box outranks the tax box, and GlobalState.IsConfirmed2 is consulted only
        ' when neither box is ticked. When called from 호출_거리요금제_일반선택, IsConfirmed2 has just been
        ' set False, so _fareMode ends as 0, 2 or 3.
        If GetAllowDiscountCheckBox().Checked = True Then
            _fareMode = 2
        ElseIf GetIncludeTaxCheckBox().Checked = True Then
            _fareMode = 3
        Else
            If GlobalState.IsConfirmed2 = True Then
                _fareMode = 1
            Else
                _fareMode = 0
            End If
        End If

        _customerCode = RemarkTextBox().Text.Trim
        _salesRepName = PhoneInput().Text.Trim
        _selectedFareName = GetDealerComboBox().Text

        GetNoteTextBox().Enabled = True

        ' The test runs only when both Longitude and Latitude are non-empty. It stops when both
        ' equal the stored _mapLongitude and _mapLatitude.
        If Longitude <> "" And Latitude <> "" Then
            If Longitude = _mapLongitude And Latitude = _mapLatitude Then
                MsgBox(StringTable.StringTable.GetResourceString(1130288), vbCritical)
                Exit Sub
            End If
        End If

        '기본요금검사
        If Trim(GlobalState.BaseFareName) = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1130342), vbCritical)
            Exit Sub
        End If

        If GlobalState.DelayLevel > 99 Then
            MsgBox(StringTable.StringTable.GetResourceString(1130392), vbCritical)
            Exit Sub
        End If


        '기본요금 수수료 확인
        App.DataAccess.ReportBuilder.LoadCounters(_pointBalance, GlobalState.DatabaseName, GlobalState.BranchCode, _pointDeduction)

        ' When RetryCount is 1, the point checks are skipped; the same flag enables the balance
        ' check further down. Otherwise _pointBalance must be at least 1. With AgencyFeeEnabled,
        ' _pointDeduction must also be at least 1.
        If AppSettings.Defaults.RetryCount = 1 Then

        Else
            If _pointBalance < 1 Then
                MsgBox(StringTable.StringTable.GetResourceString(1130468), vbCritical)
                Exit Sub
            Else
                If GlobalState.AgencyFeeEnabled = True And _pointDeduction < 1 Then
                    MsgBox(StringTable.StringTable.GetResourceString(1130566), vbCritical)
                    Exit Sub
                End If
            End If
        End If


        ' Modes 1 to 3 compare _cashAmount with PrevDayCallLimit and/or _creditAmount with
        ' TodayCallLimit, and reaching the limit stops the routine. Mode 4 is not handled here; it
        ' is handled in the surcharge step below.
        If GlobalState.CallLimitMode > 0 Then
            Select Case GlobalState.CallLimitMode

                Case 1
                    If _cashAmount >= GlobalState.PrevDayCallLimit Then
                        MsgBox(StringTable.StringTable.GetResourceString(1130664), vbCritical)
                        Exit Sub
                    End If
                Case 2
                    If _creditAmount >= GlobalState.TodayCallLimit Then
                        MsgBox(StringTable.StringTable.GetResourceString(1130764), vbCritical)
                        Exit Sub
                    End If
                Case 3

                    If _cashAmount >= GlobalState.PrevDayCallLimit Or _creditAmount >= GlobalState.TodayCallLimit Then
                        MsgBox(StringTable.StringTable.GetResourceString(1130864), vbCritical)
                        Exit Sub
                    End If

            End Select
        End If

        If GlobalState.DistanceRangeValid = False Then
            MsgBox(StringTable.StringTable.GetResourceString(1130960), vbCritical)
            Exit Sub
        End If


        ' Under DepositCheckMode 1, a ResultCount of zero or less is refused.
        If GlobalState.DepositCheckMode = 1 Then
            If ResultCount <= 0 Then
                MsgBox(StringTable.StringTable.GetResourceString(1131078), vbCritical)
                Exit Sub
            End If
        End If

        ' Stays 0 throughout and is passed as 0 to 상점접수금액출금하기.
        Dim 선결제_쿠폰할인금액 As Long

        선결제_쿠폰할인금액 = 0

        If AppSettings.Defaults.RetryCount = 1 Then


            lngTemp1 = 0

            If GlobalState.FeeRate > 0 Then
                ' The required amount is ResultCount plus its fee, truncated by Int. For example,
                ' 20000 at FeeRate 3 gives 20000 + 600 = 20600.
                lngTemp1 = ResultCount + Int(ResultCount * GlobalState.FeeRate / 100)
            Else
                lngTemp1 = ResultCount
            End If


            lngTemp2 = 0

            ' lngTemp2 starts at 0 and is passed to ParseStoredLong together with _agencyCode. Its
            ' value is added to lngTemp1 for the coverage test.
            Call App.Configuration.RecordLoader.ParseStoredLong(lngTemp2, _agencyCode)

            ' ZoneFare must reach both MinimumBalance and lngTemp1 + lngTemp2. When
            ' BlockOnShortBalance is False, a shortfall is let through silently. When coverage
            ' holds but ZoneFare is below 1000, a warning is shown and saving continues.
            If ZoneFare < GlobalState.MinimumBalance Or ZoneFare < (lngTemp1 + lngTemp2) Then
                If GlobalState.BlockOnShortBalance = True Then

                    MsgBox(StringTable.StringTable.GetResourceString(1131130) & Format(ZoneFare, StringTable.StringTable.GetResourceString(1131154)) & StringTable.StringTable.GetResourceString(1131174) & Format(lngTemp2, StringTable.StringTable.GetResourceString(1131200)) & StringTable.StringTable.GetResourceString(1131220) & Format(lngTemp1, StringTable.StringTable.GetResourceString(1131244)) & StringTable.StringTable.GetResourceString(1131262), vbCritical)
                    _favoritesLocked = False
                    Exit Sub
                End If
            Else
                If ZoneFare < 1000 Then
                    MsgBox(StringTable.StringTable.GetResourceString(1131308), vbCritical)
                End If
            End If


        End If


        ' Under CashCheckMode 1, WithdrawAmount is set to MinimumBalance once ZoneFare covers it;
        ' in every other mode it is cleared to 0.
        If GlobalState.CashCheckMode = 1 Then

            If ZoneFare < GlobalState.MinimumBalance Then
                MsgBox(StringTable.StringTable.GetResourceString(1131348), vbCritical)
                _favoritesLocked = False
                Exit Sub
            Else
                If ZoneFare < 1000 Then
                    MsgBox(StringTable.StringTable.GetResourceString(1131402), vbCritical)
                End If

                GlobalState.WithdrawAmount = GlobalState.MinimumBalance

            End If

        Else
            GlobalState.WithdrawAmount = 0
        End If

        ' _labelTicks sums the surcharges, and i numbers each entry appended to _callSummary. For
        ' example, a card receipt of 500 plus a range fee of 300 gives _labelTicks 800 and i = 2.
        _labelTicks = 0

        _callSummary = ""
        i = 0

        If _isDirectEntryAllowed = True And GlobalState.CardReceiptType = 3 Then
            If GlobalState.CardReceiptAmount > 0 Then

                _labelTicks = _labelTicks + GlobalState.CardReceiptAmount
                i = i + 1
                _callSummary = _callSummary & StringTable.StringTable.GetResourceString(1131442) & i & StringTable.StringTable.GetResourceString(1131452) & GlobalState.CardReceiptAmount & StringTable.StringTable.GetResourceString(1131500) & i & StringTable.StringTable.GetResourceString(1131540)


            End If
        End If

        temp_SMS메시지 = ""


        Select Case GlobalState.CallLimitMode
            Case 4


                ' If any of CallRangeFrom, CallRangeFee or CallRangeTo is 0, both the call count
                ' and the range fee are skipped.
                If GlobalState.CallRangeFrom = 0 Or GlobalState.CallRangeFee = 0 Or GlobalState.CallRangeTo = 0 Then
                    GoTo 건너뛰기1
                End If
                Call 당일_콜수_검사하기()

                ' The range is inclusive at both ends. With From 100 and To 200, a month count of
                ' 150 plus today's 30 gives 180, so the fee is added. temp_SMS메시지 is filled only
                ' in that case and is reused as the record text below.
                If _monthCallCount + _todayCallCount >= GlobalState.CallRangeFrom And _monthCallCount + _todayCallCount <= GlobalState.CallRangeTo Then
                    _labelTicks = _labelTicks + GlobalState.CallRangeFee

                    temp_SMS메시지 = StringTable.StringTable.GetResourceString(1131546) & GlobalState.CallRangeFrom & StringTable.StringTable.GetResourceString(1131556) & GlobalState.CallRangeTo & StringTable.StringTable.GetResourceString(1131562) & (_monthCallCount + _todayCallCount) & StringTable.StringTable.GetResourceString(1131574)

                    i = i + 1

                    _callSummary = _callSummary & StringTable.StringTable.GetResourceString(1131592) & i & StringTable.StringTable.GetResourceString(1131602) & GlobalState.CallRangeFee & StringTable.StringTable.GetResourceString(1131646) & temp_SMS메시지 & StringTable.StringTable.GetResourceString(1131668) & i & StringTable.StringTable.GetResourceString(1131690)

                End If

        End Select

건너뛰기1:
        ' The delivery time kept before the card dialog is restored only if the dialog set
        ' _cardPaymentDone. The flag is then cleared either way.
        If _cardPaymentDone = True Then
            DefaultDeliveryTime = _delayMinutesSaved
        End If
        _cardPaymentDone = False

        ' ResultCount is capped here, after the surcharges are totalled but before anything is
        ' saved, so 50000 is refused and 49999 passes.
        If ResultCount > 49999 Then
            MsgBox(StringTable.StringTable.GetResourceString(1131696), vbCritical)
            Exit Sub
        End If

        호출하기()

        GetIncludeTaxCheckBox().Checked = False
        GetAllowDiscountCheckBox().Checked = False
        GetShowClosedCheckBox().Checked = False
        GetSelectAllCheckBox().Checked = False

        GlobalState.PaymentAmount = 0


        ' Both branches withdraw the same amount and post the same truncated fee, Int(ResultCount
        ' * FeeRate / 100), for example 600 for 20000 at 3. They differ only in the resource texts
        ' used for the record.
        If _isDirectEntryAllowed = True Then
            상점접수금액출금하기(ResultCount, 선결제_쿠폰할인금액)
            If GlobalState.FeeRate > 0 Then
                lngTemp1 = 0
                lngTemp1 = Int(ResultCount * GlobalState.FeeRate / 100)
                strTemp = StringTable.StringTable.GetResourceString(1131754) & GlobalState.BaseFareName
                Call App.DataAccess.ReportBuilder.SaveRecord(lngTemp1, StringTable.StringTable.GetResourceString(1131768), 0, strTemp, _agencyCode, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(1131774))
            End If
        Else
            상점접수금액출금하기(ResultCount, 선결제_쿠폰할인금액)
            If GlobalState.FeeRate > 0 Then
                lngTemp1 = 0
                lngTemp1 = Int(ResultCount * GlobalState.FeeRate / 100)
                strTemp = StringTable.StringTable.GetResourceString(1131782) & GlobalState.BaseFareName
                Call App.DataAccess.ReportBuilder.SaveRecord(lngTemp1, StringTable.StringTable.GetResourceString(1131796), 0, strTemp, _agencyCode, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(1131802))
            End If
        End If

        ' The per-call deduction and, under mode 4, the overage settlement run after the received
        ' amount has been withdrawn.
        Call 선불콜당차감출금하기()

        If GlobalState.CallLimitMode = 4 Then
            Call 상점_콜제한설정4일경우_초과콜금액정산하기(1)
        End If


        If GlobalState.CallLimitMode = 4 Then
            If GlobalState.CallRangeFrom = 0 Or GlobalState.CallRangeFee = 0 Or GlobalState.CallRangeTo = 0 Then
                GoTo 건너뛰기2
            End If

            ' The same inclusive range test as above decides whether CallRangeFee is posted as a
            ' record with the range message as its text.
            If _monthCallCount + _todayCallCount >= GlobalState.CallRangeFrom + 0 And _monthCallCount + _todayCallCount <= GlobalState.CallRangeTo + 0 Then
                Call App.DataAccess.ReportBuilder.SaveRecord(GlobalState.CallRangeFee, StringTable.StringTable.GetResourceString(1131810), 0, temp_SMS메시지, _agencyCode, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(1131816))
            End If
        End If
건너뛰기2:


        ' The form is hidden only when no earlier check stopped the routine.
        Me.Hide()

    End Sub


    Public Sub 호출_거리요금제_일반선택()

        ' An empty note field makes the selection do nothing.
        If GetNoteTextBox().Text.Trim = "" Then Exit Sub

        _cardSelectionCancelled = False
        ' A failing statement shows its error and ends the routine without resetting the screen.
        On Error GoTo 일반선택오류

        ' Continues only if the destination step left _destinationConfirmed True.
        Call 목적지추가내용_선결제_쿠폰결제_목적지추가확인_거리요금제()
        If _destinationConfirmed = False Then
            Exit Sub
        End If


        If GlobalState.PrepaidMode = 1 Then
            ' The card payment dialog is offered only under PrepaidMode 1, when none of the four
            ' boxes is ticked and SkipForDay is False. Settings are handed to it through
            ' GlobalState before ShowDialog and read back afterwards.
            If GetIncludeTaxCheckBox().Checked = True Or GetAllowDiscountCheckBox().Checked = True Or GetShowClosedCheckBox().Checked = True Or GetSelectAllCheckBox().Checked = True Then
            Else
                GlobalState.PaymentAmount = 0

                GlobalState.IsConfirmed = False
                If GlobalState.SkipForDay = False Then
                    GlobalState.DelayChosen = _cardPaymentDone
                    GlobalState.SavedDelay = DefaultDeliveryTime
                    GlobalState.InitialMode = 2
                    GlobalState.DelayEnabled = _cardOptionEnabled
                    frm_카드결제금액입력.ShowDialog()
                    GetContentPanel().Visible = False
                    ' If the dialog was cancelled, the two boxes are cleared, the button width is
                    ' reset and nothing is saved.
                    If GlobalState.IsConfirmed = False Then
                        GetIncludeTaxCheckBox().Checked = False
                        GetAllowDiscountCheckBox().Checked = False
                        GetCloseButton2().Width = 354
                        Exit Sub
                    Else
                        ' Kept so the main routine can restore DefaultDeliveryTime from
                        ' _delayMinutesSaved.
                        _cardPaymentDone = GlobalState.DelayChosen

                    End If
                End If
            End If
        End If

        GetHeaderPanel().Visible = False
        GetCloseButton2().Width = 354

        GlobalState.UsageBalance = 0


        ' Cleared before the save so that _fareMode cannot become 1 on this path.
        GlobalState.IsConfirmed2 = False
        Call 호출하기_전표저장시작점_20150825_main()
        Call 거리요금제선택2()

        Call 제일처음_기본화면설정하기20150515()

        ' Repeats the clearing done inside the main routine, which is skipped when one of its
        ' checks stops it early.
        GetIncludeTaxCheckBox().Checked = False
        GetAllowDiscountCheckBox().Checked = False

        GetFooterPanel().Visible = False
        ' Keeps the normal path out of the error handler below.
        Exit Sub

일반선택오류:
        MsgBox(Err.Description, vbCritical)
    End Sub

End Class
End Namespace
