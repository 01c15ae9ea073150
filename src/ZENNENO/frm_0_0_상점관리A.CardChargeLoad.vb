' Copies a shop's extra-input controls into form fields and a running text string, and loads and
' shows one store's card-charge record. 상점_추가입력자료만변수로옮기기20141104 blanks _fieldValues and fills
' chosen indices from checkboxes and text boxes. For each option it appends a resource string to
' _exportFilePath and sets GlobalState.PrepaidMode and several flags. The card-charge path first
' runs 카드충전_상점자료_읽어오기, which clears state through 카드충전_화면초기화 and fills cached fields from the
' database. It then runs 카드충전_읽은내역_txt기록, which paints controls from those fields, so the display
' depends on the ChargeCount and ChargeAmount left by the read.
Imports System.Data.SqlClient
Imports DataAccess2.ServerRegistry.Database
Imports App.Configuration.RecordLoader
Imports StringTable.StringTable

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared only with 1 when building _exportFilePath; any other value, including the default
    ''' 0, takes the else branch.
    ''' </summary>
    Dim N_fran_able_use_not As Integer

    ''' <summary>
    ''' Holds the payment text box's contents, copied as the last step of the extra-input transfer.
    ''' </summary>
    Dim _paymentText As String


    ''' <summary>
    ''' _exportFilePath is reset first and then gets one resource string per option in a fixed
    ''' order, so repeated calls do not pile up text and the result follows the control states in
    ''' sequence.
    ''' </summary>
    Sub 상점_추가입력자료만변수로옮기기20141104()

        _exportFilePath = StringTable.StringTable.GetResourceString(419258)

        ' The bound is inclusive, so _fieldValues needs at least ColumnCount + 1 entries; every
        ' slot is blanked first, so indices not set below stay empty.
        For i As Integer = 0 To ColumnCount
            _fieldValues(i) = ""
        Next

        If OptionCheckBox().Checked = True Then
            _fieldValues(10) = StringTable.StringTable.GetResourceString(419266)
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419272)
        Else
            _fieldValues(10) = StringTable.StringTable.GetResourceString(419304)
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419310)
        End If


        ' Only a _borderWidth of exactly 1 picks the first pair; any other value, including 0,
        ' picks the second.
        If _borderWidth = 1 Then
            _fieldValues(17) = StringTable.StringTable.GetResourceString(419342)
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419348)
        Else
            _fieldValues(17) = StringTable.StringTable.GetResourceString(419380)
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419386)
        End If

        If GetActiveCheck3().Checked = True Then
            _fieldValues(19) = StringTable.StringTable.GetResourceString(419420)
            ' The barcode box text is embedded between two resource strings here, and it is also
            ' stored raw in index 20 whatever the checkbox state.
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419426) & GetBarcodeBox4().Text & StringTable.StringTable.GetResourceString(419456)
        Else
            _fieldValues(19) = StringTable.StringTable.GetResourceString(419464)
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419470)
        End If
        _fieldValues(20) = GetBarcodeBox4().Text

        If GetActiveCheck2().Checked = Me.Enabled Then
            _fieldValues(31) = StringTable.StringTable.GetResourceString(419504)
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419510)
        Else
            _fieldValues(31) = StringTable.StringTable.GetResourceString(419544)
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419550)
        End If

        ' Two recognised settle-mode texts map to 0 and 1; any other text, including blank, is
        ' stored as typed and echoed into _exportFilePath.
        If GetSettleModeTextBox().Text = StringTable.StringTable.GetResourceString(419584) Then
            _fieldValues(32) = 0
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419596)
        ElseIf GetSettleModeTextBox().Text = StringTable.StringTable.GetResourceString(419630) Then
            _fieldValues(32) = 1
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419638)
        Else
            _fieldValues(32) = GetSettleModeTextBox().Text
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419672) & GetSettleModeTextBox().Text & StringTable.StringTable.GetResourceString(419694)
        End If

        ' Val reads a leading number and gives 0 for blank or non-numeric text, so such input
        ' lands in the else branch, which resets the quantity box and shop selector and hides the
        ' info label; a value such as 5 is stored in index 36 and echoed with the displayed text.
        If Val(GetQuantityInput().TextNoComma) > 0 Then

            GetShopSelector().Text = StringTable.StringTable.GetResourceString(419702)
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419714) & GetQuantityInput().Text & StringTable.StringTable.GetResourceString(419744)
            _fieldValues(36) = GetQuantityInput().TextNoComma
        Else
            GetShopSelector().Text = StringTable.StringTable.GetResourceString(419752)
            _fieldValues(36) = StringTable.StringTable.GetResourceString(419764)
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419770)
            GetQuantityInput().Text = StringTable.StringTable.GetResourceString(419804)
            GetInfoLabel2().Visible = False
        End If

        ' When delivery time is on, this block and the next each append an hour/minute range built
        ' from the four up-down values, each with its own resource separators.
        If DeliveryTimeSettingCheckBox().Checked = True Then
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419810) & OrderStartHourUpDown().Value & StringTable.StringTable.GetResourceString(419842) & OrderStartMinuteUpDown().Value & StringTable.StringTable.GetResourceString(419848) & OrderEndHourUpDown().Value & StringTable.StringTable.GetResourceString(419856) & OrderEndMinuteUpDown().Value & StringTable.StringTable.GetResourceString(419862)
        Else
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419874)
        End If

        If DeliveryTimeSettingCheckBox().Checked = True Then
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419930) & OrderStartHourUpDown().Value & StringTable.StringTable.GetResourceString(419962) & OrderStartMinuteUpDown().Value & StringTable.StringTable.GetResourceString(419968) & OrderEndHourUpDown().Value & StringTable.StringTable.GetResourceString(419976) & OrderEndMinuteUpDown().Value & StringTable.StringTable.GetResourceString(419982)
        Else
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(419994)
        End If

        If _cardUseFlag = 1 Then
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(420050)
        Else
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(420102)
        End If

        If N_fran_able_use_not = 1 Then
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(420154)
        Else
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(420184)
        End If


        ' GlobalState.PrepaidMode mirrors _cardUseFlag: 1 gives 1, anything else gives 0.
        If _cardUseFlag = 1 Then
            AppGlobals.GlobalState.PrepaidMode = 1
        Else
            AppGlobals.GlobalState.PrepaidMode = 0
        End If

        ' _bundleDiscount takes the price text even when the auto-save box is off; only _bundleFee
        ' and the appended text depend on that checkbox.
        _bundleDiscount = PriceInput2.TextNoComma

        If AutoSaveCheckBox.Checked Then
            _bundleFee = 1
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(420214) & PriceInput2.Text & StringTable.StringTable.GetResourceString(420252)
        Else
            _bundleFee = 0
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(420260)
        End If

        If ExpenseEvidenceCheckBox().Checked Then
            _evidenceFlag = 1
        Else
            _evidenceFlag = 0
        End If

        If ExpenseEvidenceCheckBox().Checked Then
            _evidenceFlag = 1
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(420294)
        Else
            _evidenceFlag = 0
            _exportFilePath = _exportFilePath & StringTable.StringTable.GetResourceString(420326)
        End If

        ' Val turns a blank or non-numeric price into 0.
        _capacityValue = Val(PriceInput.TextNoComma)
        _paymentText = GetPaymentTextBox().Text
    End Sub

    ''' <summary>
    ''' Returns early on a blank or whitespace-only name, or when StoreCode contains the given
    ''' resource string.
    ''' </summary>
    Sub 현재동이름_정보_삭제하기(ByVal S_삭제할_동이름 As String)
        If S_삭제할_동이름.Trim() = "" Then
            Exit Sub
        Else
            If StoreCode.IndexOf(StringTable.StringTable.GetResourceString(420362)) >= 0 Then
                Exit Sub
            End If
        End If
    End Sub


    ' 카드등록 전체함수 통합.
    Sub 카드충전_카드등록하기_202005()

        카드충전_상점자료_읽어오기()
        카드충전_읽은내역_txt기록()

    End Sub

    ''' <summary>
    ''' Resets every control and cached field that the card-charge read fills. Numbers go to 0, so
    ''' after a read that returns no rows ChargeCount is 0 and the display step shows its empty
    ''' state.
    ''' </summary>
    Sub 카드충전_화면초기화()
        GetCodeLabel5().Text = ""
        GetDescriptionTextBox().Text = ""
        GetStockTextBox().Text = ""
        UnitPriceTextBox.Text = ""
        SupplierTextBox.Text = ""
        GetPriceTextBox2().Text = ""
        GetCodeTextBox().Text = ""
        GetNameTextBox2().Text = ""
        DescriptionTextBox.Text = ""
        StockTextBox.Text = ""
        BarcodeTextBox.Text = ""
        CodeTextBox.Text = ""
        NameTextBox.Text = ""
        ActiveCheckBox.Checked = False

        _ownerName = ""
        ContactName = ""
        StoreBranch = ""
        CardNumber1 = ""
        CardNumber2 = ""
        BusinessNumber2 = ""
        CardNumber4 = ""
        City = ""
        District = ""
        AgencyCode = ""
        Address = ""

        ChargeAmount = 0
        ChargeCount = 0
        _closeHour = 0
        ChargeLimit = 0

        CardNumberJoined = ""
        DetailAddress = ""
        PayRingPassword = ""
        Note = ""
        BusinessNumber = ""
        Memo = ""
    End Sub

    ''' <summary>
    ''' Clears the same display controls as 카드충전_화면초기화 and also unchecks GetActiveCheckBox3, but
    ''' leaves the cached fields as they are, so 카드충전_읽은내역_txt기록 can repaint from them afterwards.
    ''' </summary>
    Sub 카드충전_읽은화면_표시하기()
        GetCodeLabel5().Text = ""
        GetDescriptionTextBox().Text = ""
        GetStockTextBox().Text = ""
        UnitPriceTextBox.Text = ""
        SupplierTextBox.Text = ""
        GetPriceTextBox2().Text = ""
        GetCodeTextBox().Text = ""
        GetNameTextBox2().Text = ""
        DescriptionTextBox.Text = ""
        StockTextBox.Text = ""
        BarcodeTextBox.Text = ""
        CodeTextBox.Text = ""
        NameTextBox.Text = ""
        ActiveCheckBox.Checked = False
        GetActiveCheckBox3().Checked = False

    End Sub

    Sub 카드충전_상점자료_읽어오기()

        Dim objReader As SqlDataReader = Nothing
        Dim cn As New SqlClient.SqlConnection

        카드충전_화면초기화()

        ' The query is assembled from resource fragments, with StoreCode and the trimmed NameBox
        ' text placed inside it.
        Dim sQry As String = StringTable.StringTable.GetResourceString(420372)

        sQry = sQry & StringTable.StringTable.GetResourceString(420470)
        sQry = sQry & StringTable.StringTable.GetResourceString(420662)
        sQry = sQry & StringTable.StringTable.GetResourceString(420794)
        sQry = sQry & StringTable.StringTable.GetResourceString(420878)
        ' Each single quote is doubled so the values stay inside their SQL string literals; for
        ' example, ab'c becomes ab''c.
        sQry = sQry & StringTable.StringTable.GetResourceString(420924) & Replace(StoreCode, "'", "''") & StringTable.StringTable.GetResourceString(420956) & Replace(NameBox.Text.Trim, "'", "''") & StringTable.StringTable.GetResourceString(420988)
        sQry = sQry & StringTable.StringTable.GetResourceString(421000)

        Try


            GetReader(cn, sQry, objReader)

            ' Every row overwrites the same fields, so when several rows come back the last one
            ' wins; when none do, the values cleared above remain.
            Do While objReader.Read()

                ' CStr of a NULL column throws. Control then goes to the Catch, which clears the
                ' fields read before that column.
                CardNumber1 = CStr(objReader(StringTable.StringTable.GetResourceString(421034)))
                CardNumber2 = CStr(objReader(StringTable.StringTable.GetResourceString(421042)))
                BusinessNumber2 = CStr(objReader(StringTable.StringTable.GetResourceString(421052)))
                CardNumber4 = CStr(objReader(StringTable.StringTable.GetResourceString(421066)))
                City = CStr(objReader(StringTable.StringTable.GetResourceString(421080)))
                District = CStr(objReader(StringTable.StringTable.GetResourceString(421088)))
                CardNumberJoined = CStr(objReader(StringTable.StringTable.GetResourceString(421096)))
                DetailAddress = CStr(objReader(StringTable.StringTable.GetResourceString(421108)))

                PayRingPassword = CStr(objReader(StringTable.StringTable.GetResourceString(421124)))

                ChargeAmount = Val(objReader(StringTable.StringTable.GetResourceString(421140)))
                ChargeCount = Val(objReader(StringTable.StringTable.GetResourceString(421156)))
                ChargeLimit = Val(objReader(StringTable.StringTable.GetResourceString(421168)))

            Loop

            CloseReader(cn, objReader)

            ' A ChargeCount of exactly 1 locks both checkboxes; 0, 2 and higher leave them
            ' editable.
            If ChargeCount = 1 Then
                GetActiveCheckBox3().Enabled = False
                ActiveCheckBox.Enabled = False
            Else
                GetActiveCheckBox3().Enabled = True
                ActiveCheckBox.Enabled = True
            End If

        Catch ex As Exception
            ' On failure the read fields are cleared, both checkboxes are left editable, and the
            ' event is logged against StoreCode.
            CloseReader(cn, objReader)
            카드충전_화면초기화()
            ' Because the clear resets ChargeCount to 0, the display step that follows in
            ' 카드충전_카드등록하기_202005 shows the Case 0 state.
            GetActiveCheckBox3().Enabled = True
            ActiveCheckBox.Enabled = True
            InsertLogEntry(StringTable.StringTable.GetResourceString(421182), StringTable.StringTable.GetResourceString(421198), StoreCode, StringTable.StringTable.GetResourceString(421230), 0, StringTable.StringTable.GetResourceString(421246))
        End Try

    End Sub


    Sub 카드충전_읽은내역_txt기록()
        ' Cases are tested in the order 0, 2, above 2, 1. A negative count matches none, so the
        ' label stays as cleared, yet the fields are still copied below. Only Case 0 exits early,
        ' which leaves every text box empty.
        Select Case ChargeCount
            Case 0
                GetCodeLabel5().Text = StringTable.StringTable.GetResourceString(421262)
                GetCodeLabel5().BackColor = Color.White
                GetActiveCheckBox3().Checked = False
                ActiveCheckBox.Checked = False
                Exit Sub
            ' The background colour marks the count: light cyan for 1, light yellow for 2, light
            ' pink for above 2.
            Case 2
                GetActiveCheckBox3().Checked = True
                GetCodeLabel5().Text = StringTable.StringTable.GetResourceString(421274) & ChargeCount
                GetCodeLabel5().BackColor = Color.FromArgb(255, 255, 192)
            Case Is > 2
                GetActiveCheckBox3().Checked = True
                GetCodeLabel5().Text = StringTable.StringTable.GetResourceString(421286) & ChargeCount
                GetCodeLabel5().BackColor = Color.FromArgb(255, 235, 235)
            Case 1
                GetActiveCheckBox3().Checked = True
                GetCodeLabel5().Text = StringTable.StringTable.GetResourceString(421302) & ChargeCount
                GetCodeLabel5().BackColor = Color.FromArgb(192, 255, 255)
        End Select

        GetDescriptionTextBox().Text = CardNumber1
        GetStockTextBox().Text = CardNumber2
        UnitPriceTextBox.Text = BusinessNumber2
        SupplierTextBox.Text = CardNumber4
        GetPriceTextBox2().Text = City
        GetCodeTextBox().Text = District


        ' Only a ChargeAmount of exactly 1 checks ActiveCheckBox and may split the card number;
        ' otherwise the box is unchecked and the split boxes keep the empty values set by the
        ' clear.
        If ChargeAmount = 1 Then

            ActiveCheckBox.Checked = True

            ' Only numbers of 15 or 16 characters after trimming are split. Mid is 1-based, so
            ' 1234567812345678 becomes 1234, 5678, 1234, 5678; with 15 characters, the fourth
            ' group's last character comes from the appended resource text.
            If CardNumberJoined.Trim.Length = 15 Or CardNumberJoined.Trim.Length = 16 Then
                CardNumberJoined = CardNumberJoined & StringTable.StringTable.GetResourceString(421318)
                GetNameTextBox2().Text = Mid(CardNumberJoined, 1, 4)
                DescriptionTextBox.Text = Mid(CardNumberJoined, 5, 4)
                StockTextBox.Text = Mid(CardNumberJoined, 9, 4)
                BarcodeTextBox.Text = Mid(CardNumberJoined, 13, 4)
                ' DetailAddress and PayRingPassword are shown only when the card number is split.
                CodeTextBox.Text = DetailAddress
                NameTextBox.Text = PayRingPassword
            End If

        Else

            ActiveCheckBox.Checked = False

        End If

    End Sub

End Class

End Namespace
