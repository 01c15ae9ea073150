' Loads the dealer selected in the dealer grid into the form. One method reads the grid's current
' row cell by cell, mostly by column names taken from the string table, and writes each value into
' form fields, shared GlobalState values and controls. Many loaded values are also copied into a
' matching "Previous" or private field, so the value as read is kept beside the working one. Along
' the way it calls helper routines of the same class in a fixed order, runs a record lookup keyed
' by the dealer key, and runs one SQL count query whose result sets the edit button's colour and
' text.
Option Explicit On
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports CefSharp.WinForms
Imports AppGlobals

Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits Form

    ''' <summary>
    ''' Read after the lookup in 개인대리점자료읽어오기 to choose between filling the name, address and amount
    ''' controls and clearing them.
    ''' </summary>
    Dim RecordFound As Boolean
    ''' <summary>
    ''' Reset to 0 just before the lookup call and passed into it, so a dealer without a lookup
    ''' starts from 0 rather than the last dealer's value.
    ''' </summary>
    Dim QueryAmount As Long
    ''' <summary>
    ''' Updated only when the loaded dealer's ActiveFlag is 1; for any other flag it keeps the value
    ''' from an earlier load.
    ''' </summary>
    Dim PreviousContactName As String
    Dim PreviousBranch As Integer
    ''' <summary>
    ''' Holds the GlobalState.remainingTimeSort value as it was when the current dealer was loaded.
    ''' </summary>
    Dim _timeSortOption As Integer

    ''' <summary>
    ''' Fills the form from GetDealerGrid().CurrentRow, then runs helper routines whose order
    ''' matters: button states are applied right after their values are read, 변수내용을text로옮기기 runs
    ''' only once the numeric fields are loaded, and the FirstButtonState and SecondButtonState
    ''' buttons are set only after 대리점_추가설정읽어오기190111 has run.
    ''' </summary>
    Public Sub 개인대리점자료읽어오기()

        ' Any failing statement is skipped and the load goes on: a DBNull cell given to CInt or
        ' CLng, or a missing column, leaves that target at its earlier value, which may belong to
        ' the previously shown dealer.
        On Error Resume Next

        Dim J As Integer

        ' The upper bound is inclusive, so ColumnCount + 1 cells are read, from index 0 through
        ' ColumnCount.
        For J = 0 To ColumnCount

            ButtonTexts(J) = GetDealerGrid().CurrentRow.Cells(J).Value.ToString

            _columnKeys(J) = GetDealerGrid().CurrentRow.Cells(J).Value.ToString

        Next


        ' Index 15 is the sixteenth cell copied by the loop above.
        GroupLabel = ButtonTexts(15)


        GlobalState.g_business_namex = GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(290914)).Value.ToString.Trim


        ' Val takes the leading numeric part of the text, so "12a" gives 12 and text with no
        ' leading number gives 0; DealerNumber then receives the same value.
        BaseAmount = CLng(Val(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(290922)).Value.ToString))


        DealerNumber = BaseAmount

        Level = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(290932)).Value)

        BusinessNumber = GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(290948)).Value.ToString.Trim

        LevelCode = Level

        ReferenceCode = GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(290956)).Value.ToString.Trim


        AccountType = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(290968)).Value)


        ' This key is published to GlobalState below and reused as the lookup key and inside the
        ' SQL text further down.
        _dealerKey = GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(290996)).Value.ToString

        GlobalState.g_CURRENT_OFFICEy = _dealerKey


        PaymentMode = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291008)).Value)

        Grade = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291026)).Value)

        CommissionRate = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291048)).Value)

        PreviousCommissionRate = CommissionRate

        DealerCode = CStr(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291064)).Value)

        PreviousDealerCode = DealerCode


        CreditLimit2 = CLng(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291080)).Value)


        AltChoicePanelState = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291102)).Value)

        PreviousMenuOption = AltChoicePanelState

        해당버턴_설정하기(StringTable.StringTable.GetResourceString(291126), AltChoicePanelState)


        ' The two GlobalState values are read from the row first and then copied into private
        ' fields, so both places hold the same numbers after the load.
        GlobalState.pastCallsFirst = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291148)).Value)

        GlobalState.remainingTimeSort = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291170)).Value)

        _alertLevel = GlobalState.pastCallsFirst

        _timeSortOption = GlobalState.remainingTimeSort


        EighthToggleState = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291194)).Value)

        _cacheSize = EighthToggleState

        해당버턴_설정하기(StringTable.StringTable.GetResourceString(291218), EighthToggleState)


        EleventhToggleState = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291246)).Value)

        _checkedCount = EleventhToggleState


        ActiveFlag = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291264)).Value)

        LastActiveFlag = ActiveFlag


        ' Only a flag of exactly 1 loads the contact name; 0, 2 or any other value blanks the text
        ' box and sets the button under a different string-table name.
        If ActiveFlag = 1 Then

            ContactName = GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291284)).Value.ToString.Trim

            PreviousContactName = ContactName


            RepresentativeTextBox().Text = ContactName

            해당버턴_설정하기(StringTable.StringTable.GetResourceString(291298), ActiveFlag)

        Else

            ContactName = ""

            RepresentativeTextBox().Text = ContactName

            해당버턴_설정하기(StringTable.StringTable.GetResourceString(291324), ActiveFlag)

        End If


        Branch = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291350)).Value)

        PreviousBranch = Branch


        ' IsInitializing is False only while the combo index is assigned and is set back to True
        ' right after.
        IsInitializing = False

        ' 1 and 2 select the same index; 0, negative values and anything above 2 fall to index 0.
        Select Case AccountType
            Case 1
                GetComboBox1().SelectedIndex = 1
            Case 2
                GetComboBox1().SelectedIndex = 2
            Case Else
                GetComboBox1().SelectedIndex = 0
        End Select

        IsInitializing = True


        ' The lookup runs only for a non-negative AccountType; for a negative one DealerName and
        ' DealerAddress are not cleared and keep their earlier values for the panel test below.
        If AccountType >= 0 Then

            DealerAddress = ""
            DealerName = ""

            Dim Str_조회값1 As String = ""
            Dim Str_조회값2 As String = ""
            Dim Int_조회결과 As Integer = 0
            Dim Str_결과1 As String = ""
            Dim Str_결과2 As String = ""
            Dim Str_결과3 As String = ""
            Dim Str_결과4 As String = ""
            Dim Long_결과금액 As Long = 0
            Dim Long_결과추가 As Long = 0

            QueryAmount = 0

            ' The dealer key goes in last and AppSettings.Defaults.Checksum is passed in as well;
            ' the code below reads RecordFound, DealerName, DealerAddress and the result variables
            ' after this call.
            App.DataAccess.ReportBuilder.QueryRecord(StringTable.StringTable.GetResourceString(291366), RecordFound, DealerName, DealerAddress, Str_조회값1, Str_조회값2, Int_조회결과, Str_결과1, Str_결과2, Str_결과3, Str_결과4, Long_결과금액, QueryAmount, Long_결과추가, AppSettings.Defaults.Checksum, _dealerKey)

            If RecordFound Then

                GetPanel2().Visible = False

                GetLabel7().Text = DealerName
                GetLabel6().Text = DealerAddress

                get_TextBox15().Text = Str_결과1
                get_TextBox14().Text = Str_결과2
                get_TextBox13().Text = Str_결과3

                GetNumberInput3().Text = CStr(Long_결과금액)

                ' A match with this string-table value shows white and light pink labels with the
                ' checksum text; any other value turns both labels red with fixed texts.
                If AppSettings.Defaults.Checksum = StringTable.StringTable.GetResourceString(291376) Then

                    GetLabel4().BackColor = Color.White
                    GetLabel4().Text = StringTable.StringTable.GetResourceString(291386)

                    GetEleventhLabel().BackColor = Color.FromArgb(255, 220, 220)
                    GetEleventhLabel().Text = AppSettings.Defaults.Checksum

                Else

                    GetEleventhLabel().BackColor = Color.Red
                    GetEleventhLabel().Text = StringTable.StringTable.GetResourceString(291398)

                    GetLabel4().BackColor = Color.Red
                    GetLabel4().Text = StringTable.StringTable.GetResourceString(291412)

                End If

            Else

                ' With no record, every lookup-driven control is blanked so no value from the
                ' previous dealer stays on screen.
                GetPanel2().Visible = True

                GetLabel7().Text = ""
                GetLabel6().Text = ""

                get_TextBox15().Text = ""
                get_TextBox14().Text = ""
                get_TextBox13().Text = ""

                GetNumberInput3().Text = ""

                GetEleventhLabel().BackColor = Color.FromArgb(255, 220, 220)
                GetEleventhLabel().Text = ""

            End If

        End If


        ' This test runs after the lookup branch and decides Panel2's final visibility from the
        ' name and address alone; both must be non-empty to hide it.
        If DealerName.Trim <> "" And DealerAddress <> "" Then

            GetPanel2().Visible = False

        Else

            GetPanel2().Visible = True

        End If


        ' From here each value is again stored twice, once as the working field and once as the
        ' matching "Previous" field.
        DepositAmount = CLng(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291422)).Value)

        PreviousDepositAmount = DepositAmount

        AltPhoneNumber = CLng(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291456)).Value)

        PreviousLimitAmount = AltPhoneNumber

        Quota = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291480)).Value)

        PreviousTierLevel = Quota

        ClassCode2 = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291506)).Value)

        PreviousClassCode2 = ClassCode2

        Category = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291530)).Value)

        PreviousRateOption = Category

        ProfitRate = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291550)).Value)

        PreviousProfitRate = ProfitRate

        BranchCode = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291578)).Value)

        PreviousCardFeeRate = BranchCode

        AreaCode = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291598)).Value)

        PreviousCashFeeRate = AreaCode

        CountryCode = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291620)).Value)

        PreviousTransferFee = CountryCode

        RegionCode = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291648)).Value)

        PreviousSurcharge = RegionCode

        Discount = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291678)).Value)

        PreviousDiscount = Discount

        Bonus = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291712)).Value)

        PreviousBonus = Bonus


        대리점_추가옵션_표시하기_2024()


        Area = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291742)).Value)

        _centerFeeLimit = Area

        Channel = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291760)).Value)

        _progressValue = Channel

        ChoicePanelState = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291790)).Value)

        PreviousThirdButtonState = ChoicePanelState

        해당버턴_설정하기(StringTable.StringTable.GetResourceString(291810), ChoicePanelState)


        ' These values are copied into private grid fields as well as kept in their own fields.
        MaxLength = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291830)).Value)

        _gridSelectedColumn = MaxLength

        ListLimit = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291844)).Value)

        _gridPageSize = ListLimit

        FourthButtonState = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291858)).Value)

        PreviousFourthButtonState = FourthButtonState

        DefaultButtonKind = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291882)).Value)

        PreviousSixthButtonState = DefaultButtonKind

        AmountLimit = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291900)).Value)

        PreviousFifthButtonState = AmountLimit

        해당버턴_설정하기(StringTable.StringTable.GetResourceString(291916), AmountLimit)


        변수내용을text로옮기기()

        대리점_추가설정읽어오기190111()


        해당버턴_설정하기(StringTable.StringTable.GetResourceString(291944), FirstButtonState)

        해당버턴_설정하기(StringTable.StringTable.GetResourceString(291966), SecondButtonState)


        GlobalState.g_DealerOption = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(291990)).Value)


        ' The value is split by decimal digits: 152 gives OptionDigitOne 2 and OptionDigitTwo 1,
        ' and the tens digit 5 is never read.
        FirstCheckFlag = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(292010)).Value)

        OptionDigitOne = FirstCheckFlag Mod 10

        ' "\" is integer division, so OptionDigitTwo is the hundreds digit, e.g. 160 gives 1.
        OptionDigitTwo = (FirstCheckFlag \ 100) Mod 10


        ' For a negative flag VB's Mod keeps the sign, so -5 gives -5 and falls to Case Else,
        ' which unchecks the box.
        Select Case OptionDigitOne
            Case 0
                GetConfirmCheckBox1().Checked = False
            Case 1
                GetConfirmCheckBox1().Checked = True
            Case 2
                GetDirectTradeCheckBox().Checked = True
            Case 3
                GetConfirmCheckBox1().Checked = False
            Case 4
                GetConfirmCheckBox1().Checked = False
            Case Else
                GetConfirmCheckBox1().Checked = False
        End Select


        ' This runs after the first Select, so any digit here overrides any box 2 state set
        ' above. Only 1 checks box 2; every other value unchecks it.
        Select Case OptionDigitTwo
            Case 0
                GetDirectTradeCheckBox().Checked = False
            Case 1
                GetDirectTradeCheckBox().Checked = True
            Case Else
                GetDirectTradeCheckBox().Checked = False
        End Select


        ' Only a value of exactly 1 checks the auto-renew box; any other value, including 2,
        ' unchecks it.
        _rowCount = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(292028)).Value)

        ComboText = GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(292048)).Value.ToString

        ButtonMode = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(292064)).Value)

        PreviousButtonMode = ButtonMode

        해당버턴_설정하기(StringTable.StringTable.GetResourceString(292080), ButtonMode)


        If _rowCount = 1 Then

            GetAutoRenewCheckBox().Checked = True

        Else

            GetAutoRenewCheckBox().Checked = False

        End If


        CreditLimit = CInt(GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(292106)).Value)


        ' These texts go both to GlobalState and to the total and footer labels.
        GlobalState.g_TotalText = GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(292130)).Value.ToString
        GlobalState.g_FooterText = GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(292148)).Value.ToString


        GetTotalLabel().Text = GlobalState.g_TotalText

        GetFooterLabel().Text = GlobalState.g_FooterText

        GetNoteBox().Text = ComboText


        대리점충전금액읽어오기()

        총판지사지역지사_읽어오기_20250212()


        Dim Rd_읽기 As SqlDataReader = Nothing
        Dim Cn_연결 As New SqlConnection
        Dim Str_임시 As String = ""
        Dim Long_건수 As Long = 0

        ' The dealer key is placed inside a quoted SQL literal, so each single quote in it is
        ' doubled first; "O'Neil" becomes "O''Neil".
        GlobalState.g_SqlText = StringTable.StringTable.GetResourceString(292166)

        GlobalState.g_SqlText = GlobalState.g_SqlText & StringTable.StringTable.GetResourceString(292236) & Replace(_dealerKey, "'", "''") & StringTable.StringTable.GetResourceString(292266)

        ' The returned value is appended to a string-table prefix before parsing; if Long.Parse
        ' throws, the error is skipped and Long_건수 stays 0, which picks the yellow branch.
        Long_건수 = Long.Parse(StringTable.StringTable.GetResourceString(292368) & DataAccess2.ServerRegistry.Database.GetOneValue(GlobalState.g_SqlText))


        ' Any count above zero gives the sky blue button; zero gives the yellow one.
        If Long_건수 > 0 Then

            GetEditButton().Text = StringTable.StringTable.GetResourceString(292374)
            GetEditButton().BackColor = Color.SkyBlue

        Else

            GetEditButton().BackColor = Color.Yellow
            GetEditButton().Text = StringTable.StringTable.GetResourceString(292388)

        End If


        ' ClassCode2 picks the combo item by position, and only 1 or 2 checks GetFirstCheckBox.
        Select Case ClassCode2
            Case 1
                SecondComboBox().Text = CStr(SecondComboBox().Items(1))
                GetFirstCheckBox().Checked = True
            Case 2
                SecondComboBox().Text = CStr(SecondComboBox().Items(2))
                GetFirstCheckBox().Checked = True
            Case Else
                SecondComboBox().Text = CStr(SecondComboBox().Items(0))
                GetFirstCheckBox().Checked = False
        End Select


        카드수수료_읽어오기()


        ' Both branches fill the month-end and receivables controls the same way; they differ in
        ' the ContactStatus string and in whether the four extra option controls get values or are
        ' blanked.
        If ExtraOptionsEnabled = 1 Then

            MonthEndAmountComboBox().Text = ContactName2
            GetReceivablesInput().Text = ContactPhone

            ContactStatus = StringTable.StringTable.GetResourceString(292400)

            GetRegionCombo().Text = ExtraOptionOne
            PerformanceInput().Text = ExtraOptionTwo
            GetStatusCombo().Text = ExtraOptionThree
            OtherAmountInput().Text = ExtraOptionFour

        Else

            MonthEndAmountComboBox().Text = ContactName2
            GetReceivablesInput().Text = ContactPhone

            ContactStatus = StringTable.StringTable.GetResourceString(292410)

            GetRegionCombo().Text = ""
            PerformanceInput().Text = ""
            GetStatusCombo().Text = ""
            OtherAmountInput().Text = ""

        End If


        사업자등록_DB_읽어오기()


        ' In both branches the text box, agency name box and third combo end up disabled, because
        ' the empty-value branch enables them and then disables them again.
        If GlobalState.g_SIBS_DBGD.Trim = "" Then

            GetTextBox5().Enabled = True
            AgencyNameTextBox().Enabled = True

            GetComboBox3().Enabled = True

            GetTextBox5().Enabled = False
            AgencyNameTextBox().Enabled = False

            GetComboBox3().Enabled = False

        Else

            GetTextBox5().Enabled = False
            AgencyNameTextBox().Enabled = False

            GetComboBox3().Enabled = False

        End If

        ' Lets pending window messages run so the controls changed above are repainted before the
        ' method returns.
        Application.DoEvents()

    End Sub

End Class
End Namespace
