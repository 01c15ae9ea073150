' Copies the store-editing form's input controls into the class's shared fields and string array,
' and reselects a store row in the grid after a save. 상점_변수_text자료를변수로옮기기 reads each text box,
' combo, check box and up-down control. It stores the text as typed, or a resource string chosen
' by the control's state, in numbered slots of _fieldValues and in several private fields shared
' with the rest of the partial class. 저장후_해당상점_다시읽어오기_20210223 finds the row whose id column
' matches _selectedStoreId, makes it current and reloads that store's data through
' 상점_선택된_상점자료_읽어오기.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports CefSharp
Imports CefSharp.WinForms
Imports System.Security.Cryptography



Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits Form

    ''' <summary>
    ''' Ten characters at most, built from the three business-number boxes: three from the first,
    ''' two from the second, five from the third.
    ''' </summary>
    Private _composedCode As String
    ''' <summary>
    ''' Holds the order start minute up-down value, rounded to an Integer.
    ''' </summary>
    Private _priceLevel As Integer
    ''' <summary>
    ''' Raw text of the store id box, copied without trimming or parsing.
    ''' </summary>
    Private _storeIdText As String
    ''' <summary>
    ''' Address-box text, kept only when the category combo matches the resource string tested
    ''' below; otherwise empty.
    ''' </summary>
    Private _linkedCode As String
    ''' <summary>
    ''' Parsed from the distance fare option input, or 1 when that text is not a valid Single.
    ''' </summary>
    Private _amountFactor As Single


#Region "상점_변수_text자료를변수로옮기기"


    ''' <summary>
    ''' Only reads controls and fills fields; nothing is written to the database here. _fieldValues
    ''' must have at least 54 slots because index 53 is written. Slots 7, 35, 42, 47 and 48 are
    ''' never assigned here, so they keep earlier values. Slots 23 to 30, 50 and 51 are assigned
    ''' only on some branches. The method also changes the UI as a side effect: the shop selector
    ''' text and the visibility of the quantity input and info label.
    ''' </summary>
    Public Sub 상점_변수_text자료를변수로옮기기()

        _storeIdText = Me.GetStoreIdBox().Text

        _fieldValues(0) = Me.GetNameTextBox3().Text
        ' Three resource strings are removed from the name one after another, each applied to the
        ' result of the previous replace.
        _fieldValues(1) = Me.NameBox().Text.Replace(StringTable.StringTable.GetResourceString(429114), "")
        _fieldValues(1) = _fieldValues(1).Replace(StringTable.StringTable.GetResourceString(429120), "")
        _fieldValues(1) = _fieldValues(1).Replace(StringTable.StringTable.GetResourceString(429126), "")

        _fieldValues(2) = Me.CodeBox().Text
        _fieldValues(3) = Me.MobilePhoneInput().Text
        _fieldValues(4) = Me.PhoneInput().Text
        _fieldValues(5) = Me.GetRegistrationDateBox().Text
        _fieldValues(6) = Me.AddressBox().Text
        _fieldValues(8) = Me.TitleLabel().Text
        _fieldValues(9) = Me.GetSortCombo3().Text

        Dim e_bank, g_bank, m_bank, b_class As Integer
        Dim l_tmp, amountText As String
        Dim account_class As Integer
        Dim m_paybon As Integer

        If (Me.OptionCheckBox().Checked = True) Then
            _fieldValues(10) = StringTable.StringTable.GetResourceString(429132)
        Else
            _fieldValues(10) = ""
        End If

        _fieldValues(11) = Me.GetNameTextBox().Text
        _fieldValues(12) = Me.GetDescriptionBox().Text
        _fieldValues(13) = Me.GetPriceTextBox().Text
        _fieldValues(14) = Me.GetSortCombo().Text
        _fieldValues(15) = Me.GetAgencyNumberBox().Text
        _fieldValues(16) = Me.NoteBox().Text

        If (_borderWidth = 1) Then
            _fieldValues(17) = StringTable.StringTable.GetResourceString(429138)
        Else
            _fieldValues(17) = StringTable.StringTable.GetResourceString(429144)
        End If

        _fieldValues(18) = CStr(Me.GetVersionUpDown().Value)

        If (Me.GetActiveCheck3().Checked = True) Then
            _fieldValues(19) = StringTable.StringTable.GetResourceString(429150)
        Else
            _fieldValues(19) = StringTable.StringTable.GetResourceString(429156)
        End If

        _fieldValues(20) = Me.GetBarcodeBox4().Text

        ' The sort combo selects one of two lookup tables, and the supplier combo text picks the
        ' entry in it. Each table has its own fallback string, so slot 21 is always set.
        If (Me.GetSortCombo().Text = StringTable.StringTable.GetResourceString(429162)) Then

            If (Me.GetSupplierCombo().Text = StringTable.StringTable.GetResourceString(429170)) Then
                _fieldValues(21) = StringTable.StringTable.GetResourceString(429188)
            ElseIf (Me.GetSupplierCombo().Text = StringTable.StringTable.GetResourceString(429194)) Then
                _fieldValues(21) = StringTable.StringTable.GetResourceString(429212)
            ElseIf (Me.GetSupplierCombo().Text = StringTable.StringTable.GetResourceString(429218)) Then
                _fieldValues(21) = StringTable.StringTable.GetResourceString(429246)
            Else
                _fieldValues(21) = StringTable.StringTable.GetResourceString(429252)
            End If
        Else
            If (Me.GetSupplierCombo().Text = StringTable.StringTable.GetResourceString(429258)) Then
                _fieldValues(21) = StringTable.StringTable.GetResourceString(429286)
            ElseIf (Me.GetSupplierCombo().Text = StringTable.StringTable.GetResourceString(429292)) Then
                _fieldValues(21) = StringTable.StringTable.GetResourceString(429310)
            Else
                _fieldValues(21) = StringTable.StringTable.GetResourceString(429316)
            End If
        End If

        ' TextNoComma gives the numeric input's text without thousands separators, so slots read
        ' this way hold plain digit strings.
        _fieldValues(22) = Me.GetQuantityInput4().TextNoComma

        ' Adding 10000000 pads a non-negative code below ten million to eight digits, and Trim
        ' drops the leading space Str adds for positive numbers. Example: code 1234567 gives
        ' "11234567", so m_bank=1, e_bank=4, g_bank=5 and b_class=67 (characters 7 and 8).
        l_tmp = Str(10000000 + AppGlobals.GlobalState.StoreKindCode).Trim()


        m_bank = Val(Mid(l_tmp, 2, 1))
        b_class = Val(Mid(l_tmp, 7, 2))
        g_bank = Val(Mid(l_tmp, 6, 1))
        e_bank = Val(Mid(l_tmp, 5, 1))

        ' When characters 7 and 8 are "03", slots 23 to 30 are skipped and keep whatever they held
        ' before.
        If (b_class = 3) Then


        Else

            _fieldValues(23) = Me.GetCommentTextBox().Text
            _fieldValues(24) = Me.GetMemoTextBox().Text
            _fieldValues(25) = Me.NameTextBox2().Text

            _fieldValues(26) = Me.CodeTextBox().Text
            _fieldValues(27) = Me.GetKeywordTextBox().Text

            ' Unmatched category text falls through to a default resource string, so slot 28 is
            ' always assigned on this branch.
            Select Case Me.GetCategoryComboBox3().Text
                Case StringTable.StringTable.GetResourceString(429322)
                    _fieldValues(28) = StringTable.StringTable.GetResourceString(429334)
                Case StringTable.StringTable.GetResourceString(429340)
                    _fieldValues(28) = StringTable.StringTable.GetResourceString(429352)
                Case StringTable.StringTable.GetResourceString(429358)
                    _fieldValues(28) = StringTable.StringTable.GetResourceString(429372)
                Case StringTable.StringTable.GetResourceString(429378)
                    _fieldValues(28) = StringTable.StringTable.GetResourceString(429394)
                Case Else
                    _fieldValues(28) = StringTable.StringTable.GetResourceString(429400)
            End Select

            _fieldValues(29) = Me.GetBarcodeBox2().Text

            If (Me.GetDiscountCheckBox().Checked = Me.Enabled) Then
                _fieldValues(30) = StringTable.StringTable.GetResourceString(429406)

            Else
                _fieldValues(30) = StringTable.StringTable.GetResourceString(429412)

            End If

        End If


        If (Me.GetActiveCheck2().Checked = Me.Enabled) Then
            _fieldValues(31) = StringTable.StringTable.GetResourceString(429418)
        Else
            _fieldValues(31) = StringTable.StringTable.GetResourceString(429424)
        End If

        ' Two known combo texts are stored as "0" and "1"; any other text is stored exactly as it
        ' appears in the combo.
        If (Me.GetResidenceTypeCombo().Text = StringTable.StringTable.GetResourceString(429430)) Then

            _fieldValues(32) = CStr(0)

        ElseIf (Me.GetResidenceTypeCombo().Text = StringTable.StringTable.GetResourceString(429442)) Then
            _fieldValues(32) = CStr(1)

        Else
            _fieldValues(32) = Me.GetResidenceTypeCombo().Text
        End If

        _fieldValues(33) = Me.GetCodeBox2().Text
        _fieldValues(34) = Me.GetNotesBox().Text

        ' Val returns 0 for empty or non-numeric text, so those cases take the else branch. That
        ' branch hides the quantity input and resets its text as well as setting slot 36.
        If (Val(Me.GetQuantityInput().TextNoComma) > 0) Then
            Me.GetShopSelector().Text = StringTable.StringTable.GetResourceString(429450)
            _fieldValues(36) = Me.GetQuantityInput().TextNoComma
            Me.GetInfoLabel2().Visible = True
        Else
            Me.GetShopSelector().Text = StringTable.StringTable.GetResourceString(429462)
            _fieldValues(36) = StringTable.StringTable.GetResourceString(429474)
            Me.GetQuantityInput().Visible = False
            Me.GetQuantityInput().Text = StringTable.StringTable.GetResourceString(429480)
            Me.GetInfoLabel2().Visible = False
        End If

        If (Me.UnitCombo().Text = StringTable.StringTable.GetResourceString(429486)) Then
            _fieldValues(37) = StringTable.StringTable.GetResourceString(429498)
        Else
            _fieldValues(37) = StringTable.StringTable.GetResourceString(429504)
        End If

        ' Only the fourth case also fills slots 50 and 51; every other case leaves them unchanged.
        Select Case Me.CategoryComboBox2().Text
            Case StringTable.StringTable.GetResourceString(429510)
                _fieldValues(38) = StringTable.StringTable.GetResourceString(429522)

            Case StringTable.StringTable.GetResourceString(429528)
                _fieldValues(38) = StringTable.StringTable.GetResourceString(429540)

            Case StringTable.StringTable.GetResourceString(429546)
                _fieldValues(38) = StringTable.StringTable.GetResourceString(429562)

            Case StringTable.StringTable.GetResourceString(429568)
                _fieldValues(38) = StringTable.StringTable.GetResourceString(429592)
                _fieldValues(50) = Me.GetDiscountInput2().TextNoComma
                _fieldValues(51) = Me.GetStockInput().TextNoComma

            Case Else
                _fieldValues(38) = StringTable.StringTable.GetResourceString(429598)
        End Select

        _fieldValues(39) = Me.DiscountInput().TextNoComma
        _fieldValues(40) = Me.AmountInput().TextNoComma

        _fieldValues(41) = Me.UnitComboBox().Text

        Select Case Me.GetFilterCombo().Text
            Case StringTable.StringTable.GetResourceString(429604)
                _fieldValues(43) = StringTable.StringTable.GetResourceString(429618)

            Case Else
                _fieldValues(43) = StringTable.StringTable.GetResourceString(429624)

        End Select
        _fieldValues(44) = Me.RegionComboBox().Text
        _fieldValues(45) = Me.TaxInput().TextNoComma

        If (Me.ActiveCheckBox().Checked = True) Then
            _fieldValues(46) = StringTable.StringTable.GetResourceString(429630)
        Else
            _fieldValues(46) = StringTable.StringTable.GetResourceString(429636)
        End If

        If (_marginTop = 1) Then
            _fieldValues(49) = StringTable.StringTable.GetResourceString(429642)
        Else
            _fieldValues(49) = StringTable.StringTable.GetResourceString(429648)
        End If

        _fieldValues(52) = Me.GetSupplierCombo2().Text
        _fieldValues(53) = Me.GetPriceInput2().TextNoComma

        _addressText = Me.GetSixthTextBox().Text.Trim
        _businessType = Me.GetFifthTextBox().Text

        If (Me.DeliveryTimeSettingCheckBox().Checked = True) Then
            _hasOptionA = 1
        Else
            _hasOptionA = 0
        End If

        ' Convert.ToInt32 on the Decimal value of a NumericUpDown rounds to the nearest integer,
        ' with halves going to the even value.
        _filterMode = Convert.ToInt32(Me.OrderStartHourUpDown().Value)
        _priceLevel = Convert.ToInt32(Me.OrderStartMinuteUpDown().Value)
        _itemCount = Convert.ToInt32(Me.OrderEndHourUpDown().Value)
        _bundleCount = Convert.ToInt32(Me.OrderEndMinuteUpDown().Value)

        If (Me.AutoSaveCheckBox().Checked = True) Then
            _bundleFee = 1
        Else
            _bundleFee = 0
        End If

        ' CInt throws on empty, non-numeric or out-of-range text; each of those leaves
        ' _bundleDiscount at 0.
        Try
            _bundleDiscount = CInt(Me.PriceInput2().TextNoComma)
        Catch ex As Exception
            _bundleDiscount = 0
        End Try

        ' Each box's text is followed by a resource string and then cut by Mid to a fixed length
        ' (3, 2, then 5), so _composedCode is never longer than ten characters.
        _composedCode = Mid(Me.GetBusinessNumber1Box().Text & StringTable.StringTable.GetResourceString(429654), 1, 3)
        _composedCode &= Mid(Me.GetBusinessNumber2Box().Text & StringTable.StringTable.GetResourceString(429668), 1, 2)
        _composedCode &= Mid(Me.GetBusinessNumber3Box().Text & StringTable.StringTable.GetResourceString(429682), 1, 5)

        ' The check box selects 10 or 0 for _branchNumber. For roles 3 and 2, _contactPhone
        ' becomes a fixed resource string that also depends on the check box. Every other role
        ' copies the category combo text whatever the check box state.
        If (Me.GetActiveCheckBox().Checked = True) Then
            _branchNumber = 10
            Select Case AppGlobals.GlobalState.Role
                Case 3
                    _contactPhone = StringTable.StringTable.GetResourceString(429696)
                Case 2
                    _contactPhone = StringTable.StringTable.GetResourceString(429708)
                Case Else
                    _contactPhone = Me.CategoryCombo().Text
            End Select
        Else
            _branchNumber = 0
            Select Case AppGlobals.GlobalState.Role
                Case 3
                    _contactPhone = StringTable.StringTable.GetResourceString(429720)
                Case 2
                    _contactPhone = StringTable.StringTable.GetResourceString(429732)
                Case Else
                    _contactPhone = Me.CategoryCombo().Text
            End Select
        End If

        If (Me.TaxableCheckBox().Checked = True) Then
            _categoryCode2 = 1
        Else
            _categoryCode2 = 0
        End If

        ' Val never throws on text and stops at the first non-numeric character, so "12a" gives
        ' 12. CLng then rounds the Double to a Long.
        _capacityValue = CLng(Val(Me.PriceInput().TextNoComma))

        If (Me.GetCategoryCombo().Text = StringTable.StringTable.GetResourceString(429744)) Then
            _batchSize = 1
            _linkedCode = Me.GetAddressBox().Text
            ' Empty or non-numeric text gives 0 instead of raising out of this sub. Negative values
            ' are clamped to 0.
            If Not Integer.TryParse(Me.GetQuantityInput3().TextNoComma, _agencyCodeValue) Then _agencyCodeValue = 0
            If (_agencyCodeValue < 0) Then _agencyCodeValue = 0
        Else
            _batchSize = 0
            _linkedCode = ""
            _agencyCodeValue = 0
        End If

        If (Me.GetActiveCheck().Checked = True) Then
            _businessId = StringTable.StringTable.GetResourceString(429758)
        Else
            _businessId = StringTable.StringTable.GetResourceString(429768)
        End If

        ' The Val result is overwritten at once: TryParse stores the parsed value and returns on
        ' success. On failure TryParse leaves 0, and the next line replaces it with 1.
        amountText = Me.DistanceFareOptionInput().TextNoComma
        _amountFactor = CSng(Val(Me.DistanceFareOptionInput().TextNoComma))
        If Single.TryParse(amountText, _amountFactor) Then Return
        _amountFactor = 1
    End Sub
#End Region

    ''' <summary>
    ''' Empty handler; a rejected masked-input character triggers no action.
    ''' </summary>
    Private Sub OnMaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    ''' <summary>
    ''' Clicking the address box opens a date picker that writes the picked date into that masked
    ''' box, with a resource string passed as the helper's second argument.
    ''' </summary>
    Private Sub AddressBox_MouseClick(sender As Object, e As MouseEventArgs)
        Dim box As MaskedTextBox = Me.GetAddressBox()
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(box, StringTable.StringTable.GetResourceString(429774))
    End Sub

#Region "중요_선택된_상점자료_외에_현재의_text자료를_다른인덱스에_기록"
    ''' <summary>
    ''' Requires _selectedStoreId to be set from an earlier selection or save; zero or negative ids
    ''' end the method at once. The grid is searched in row order and the first row whose id cell
    ''' equals the id wins.
    ''' </summary>
    Public Sub 저장후_해당상점_다시읽어오기_20210223()

        Dim i As Integer
        Dim find_idx As Integer


        If Me._selectedStoreId <= 0 Then
            Exit Sub
        End If


        find_idx = -1

        Dim ucount_id = Me.GetStoreGrid().RowCount - 1
        For i = 0 To ucount_id Step 1
            ' The id column is located by a resource-string column name. The cell's Object value
            ' is compared to the Integer id through late-bound equality.
            If Me.GetStoreGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(429788)).Value = Me._selectedStoreId Then
                find_idx = i
                Exit For
            End If
        Next


        ' If no row matches, nothing is selected or reloaded.
        If find_idx < 0 Then
            Exit Sub
        End If
        Me.GetStoreGrid().Rows(find_idx).Selected = True
        ' Setting CurrentCell to the row's first cell makes it the active row, not only a
        ' highlighted one, before the store data is reloaded.
        Me.GetStoreGrid().CurrentCell = Me.GetStoreGrid().Rows(find_idx).Cells(0)

        상점_선택된_상점자료_읽어오기()

    End Sub
#End Region

    ''' <summary>
    ''' Empty handler; value changes on the wired control trigger no action.
    ''' </summary>
    Private Sub OnValueChanged(sender As Object, e As EventArgs)

    End Sub
End Class
End Namespace
