' Runs the load, input and reset logic of an options dialog whose state comes from GlobalState and
' ReportBuilder. Loading copies GlobalState.DatabaseName into several fields, including
' OperatorName, and picks _pageIndex from the login grade, manager status or
' ReportBuilder.FailedCount. It then takes either a head-office path, with the server list and
' 총판설정_읽어오기_2025, or loads the report, before reading branch or agency data and showing the
' settings. Closing through OnCancelAndClose or OnFormClosingSave writes OperatorName back to
' GlobalState.DatabaseName. Separate clear routines reset the staged variables and the input
' controls.
Imports App.Configuration
Imports App.DataAccess
Imports AppGlobals
Imports DatePicking
Imports ServerLauncher

Namespace ZENNENO
Partial Public Class Frm_0_0_1_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTitle3 As Label
    Friend WithEvents cmbWithdrawTypeFilter As ComboBox
    Friend WithEvents DetailPanel As Panel
    Friend WithEvents gridDriverToDriver As DataGridView
    Friend WithEvents lblDepositShopDriver As Label
    Friend WithEvents StatusLabel As Label
    Friend WithEvents txtSearchAll As TextBoxHint
    Friend WithEvents numWithdrawPercent As NumberInputControl.NumberInput
    Friend WithEvents panelHeadOffice As Panel
    Friend WithEvents btnHeadOfficeSelect As Button
    Friend WithEvents cmbHeadOffice As ComboBox
    Friend WithEvents gridHeadOffice As DataGridView

    ''' <summary>
    ''' Closes without writing OperatorName back to GlobalState.DatabaseName, unlike
    ''' OnCancelAndClose.
    ''' </summary>
    Private Sub OnCancelClick(e As Object, g As EventArgs)
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(e As Object, g As EventArgs)
        Me.Close()
    End Sub

    Private Sub OnBlankClick(e As Object, g As EventArgs)

    End Sub

    Private Sub OnNoOpEvent(e As Object, g As EventArgs)

    End Sub

    Private Sub OnMaskRejected(e As Object, g As MaskInputRejectedEventArgs)

    End Sub

    ''' <summary>
    ''' Re-runs the same settings display that OnFormLoadInit ends with.
    ''' </summary>
    Private Sub OnSettingsViewClick(e As Object, g As EventArgs)
        설정내용보기_202507()
    End Sub

    Private Sub OnMaskRejectedAlt(e As Object, g As MaskInputRejectedEventArgs)

    End Sub

    ''' <summary>
    ''' The date picker writes straight into DateMaskedBox; the second argument is a string-table
    ''' text passed to the picker.
    ''' </summary>
    Private Sub OnFirstMaskedBoxMouseDown(e As Object, g As MouseEventArgs)
        DatePickerHelper.PickDateIntoMaskedBoxAlternate(DateMaskedBox, StringTable.StringTable.GetResourceString(239402))
    End Sub

    Private Sub OnSecondMaskedBoxMouseDown(e As Object, g As MouseEventArgs)
        DatePickerHelper.PickDateIntoMaskedBoxAlternate(TimeMaskedBox, StringTable.StringTable.GetResourceString(239414))
    End Sub

    ''' <summary>
    ''' OnFormLoadInit later overwrites EmptyPlaceholder with GlobalState.DatabaseName, so the name
    ''' passed here lasts only until that handler runs.
    ''' </summary>
    Public Sub 시작(S_대리점명 As String, I_종류1대리점2상점3기사 As Integer)
        EmptyPlaceholder = S_대리점명
        ShowDialog()
    End Sub

    Private Sub OnGridCellMouseClick2(ByVal e As Object, ByVal g As DataGridViewCellMouseEventArgs)

    End Sub

    Private Sub OnTypeComboIndexChanged(e As Object, g As EventArgs)
        ' Only the first tab shows the Excel export button. Other tab indices leave its visibility as it
        ' was.
        Select Case SettingsTabs().SelectedIndex
            Case 0
                ExcelExportButton().Visible = True
            Case 1
                ExcelExportButton().Visible = False
        End Select
    End Sub

    Private Sub OnOpenFolderClick(e As Object, g As EventArgs)
        ' The target file is the application directory joined with a string-table name.
        RecordLoader.ExportGridToFile(OptionsGrid(), My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(239426), True)
    End Sub

    ''' <summary>
    ''' Passing 1 selects the branch that derives the end date from the day count.
    ''' </summary>
    Private Sub OnCalcDaysClick(e As Object, g As EventArgs)
        일수계산하기_2025(1)
    End Sub

    Private Sub OnFormClosingSave(ByVal e As Object, ByVal g As FormClosingEventArgs)
        GlobalState.DatabaseName = OperatorName
    End Sub

    Private Sub OnFormLoadInit(e As Object, g As EventArgs)
        ' Any failing step is skipped and loading continues with the next statement.
        On Error Resume Next
        ' GlobalState.DatabaseName is copied into fields only after this block, so whatever
        ' ServerSetup.Configure leaves there is what those fields receive.
        If GlobalState.DatabaseName Is Nothing Then
            GlobalState.G_상점명 = StringTable.StringTable.GetResourceString(239448)
            OptionComboBox().Text = StringTable.StringTable.GetResourceString(239468)
            Call ServerSetup.Configure()
        Else
        End If
        ' OperatorName keeps this name so the close handlers can restore it.
        _filterKeyword = GlobalState.DatabaseName
        _rowTextJ = GlobalState.DatabaseName
        OperatorName = _rowTextJ
        EmptyPlaceholder = GlobalState.DatabaseName

        ' Precedence is grade or name match giving 9, then manager giving 3, then FailedCount of 1
        ' giving 3, otherwise 0.
        If GlobalState.LoginGrade = StringTable.StringTable.GetResourceString(239488) Or _rowTextJ = StringTable.StringTable.GetResourceString(239498) Then
            _pageIndex = 9
        Else
            If GlobalState.IsManager Then
                _pageIndex = 3
            Else
                If ReportBuilder.FailedCount = 1 Then
                    _pageIndex = 3
                Else
                    _pageIndex = 0
                End If
            End If
        End If


        ' Replaces the default text set in the Nothing branch above with the current G_상점명.
        OptionComboBox().Text = GlobalState.G_상점명
        DateMaskedBox().Text = Format(Now, StringTable.StringTable.GetResourceString(239522))
        TimeMaskedBox().Text = Format(Now, StringTable.StringTable.GetResourceString(239546))
        GetStartDateMaskBox().Text = Format(Now, StringTable.StringTable.GetResourceString(239570))
        GetEndDateMaskBox().Text = StringTable.StringTable.GetResourceString(239594)
        GetSearchDateMaskBox().Text = Format(Now, StringTable.StringTable.GetResourceString(239618))
        ' The grids start empty and all three panels start hidden; in the code shown, only
        ' FooterPanel is shown again, in the head-office branch below.
        ExpenseGrid.Rows.Clear()
        OptionGrid.Rows.Clear()
        HistoryGrid.Rows.Clear()
        DetailGrid.Rows.Clear()
        ButtonPanel().Visible = False
        HeaderPanel().Visible = False
        FooterPanel().Visible = False

        ' The head-office path fills the server list, forces _pageIndex to 9 and sets
        ' HeadOfficeFlag before reading settings; the other path loads the report keyed by
        ' _rowTextJ.
        If GlobalState.LoginGrade = StringTable.StringTable.GetResourceString(239642) Or _rowTextJ = StringTable.StringTable.GetResourceString(239652) Then
            ServerSetup.PopulateServerList(OptionComboBox)
            If GlobalState.G_상점명 <> "" Then
                OptionComboBox().Text = GlobalState.G_상점명
            End If
            FooterPanel().Visible = True
            _pageIndex = 9
            ReportBuilder.HeadOfficeFlag = 1
            총판설정_읽어오기_2025()
        Else
            FooterPanel().Visible = False
            ReportBuilder.LoadReport(_rowTextJ)
        End If


        ' Branch data is read only when the head-office flag is 1 and Category is not blank.
        If ReportBuilder.HeadOfficeFlag = 1 And ReportBuilder.Category.Trim <> "" Then
            지사읽어오기_2025(ReportBuilder.Category)
        Else
            ButtonPanel().Visible = False
        End If


        SourceArticleText = ReportBuilder.ItemName
        SelectedBranch = ReportBuilder.Category
        ' _rowTextJ returns to EmptyPlaceholder, which still holds GlobalState.DatabaseName at
        ' this point.
        _rowTextJ = EmptyPlaceholder


        ' Without agency data, each of the four combo boxes is left with the single
        ' EmptyPlaceholder entry and shows it.
        If ReportBuilder.FailedCount = 1 And ReportBuilder.ItemName.Trim <> "" Then
            대리점읽어오기_2025(SourceArticleText, 1)

        Else
            HeaderPanel().Visible = False
            EmptyPlaceholder = GlobalState.DatabaseName

            CategoryComboBox().Items.Clear()
            TypeBox.Items.Clear()
            GetTypeComboBox().Items.Clear()
            GetSourceComboBox().Items.Clear()

            CategoryComboBox().Items.Add(EmptyPlaceholder)
            TypeBox.Items.Add(EmptyPlaceholder)
            GetTypeComboBox().Items.Add(EmptyPlaceholder)
            GetSourceComboBox().Items.Add(EmptyPlaceholder)

            CategoryComboBox().Text = EmptyPlaceholder
            TypeBox.Text = EmptyPlaceholder
            GetTypeComboBox().Text = EmptyPlaceholder
            GetSourceComboBox().Text = EmptyPlaceholder

        End If


        ' Runs after either branch, so the category box ends up showing EmptyPlaceholder whatever
        ' the branch set.
        CategoryComboBox().Text = EmptyPlaceholder

        설정내용보기_202507()

    End Sub

    ''' <summary>
    ''' Both states blank the limit text, so the box is never hidden or re-shown with an old value.
    ''' </summary>
    Private Sub OnToggleInputVisibility(e As Object, g As EventArgs)
        If EnableCheckBox.Checked Then
            GetLimitInput().Text = ""
            GetLimitInput().Visible = False
        Else
            GetLimitInput().Text = ""
            GetLimitInput().Visible = True
        End If
    End Sub

    Public Sub 해당_상점_기사_내용보기_2025()

    End Sub
    Public Sub 차감종류_변경내용저장()

    End Sub

    Public Sub 차감종류_내용변경(I_삭제여부 As Integer)

    End Sub

    ''' <summary>
    ''' Mode 0 turns the start and end boxes into an inclusive count; any other mode turns the count
    ''' back into an end date.
    ''' </summary>
    Public Sub 일수계산하기_2025(ByVal i_계산종류 As Integer)

        ' i_계산종류 = 0 기간이 변경되었을때
        Dim n_alaram_Value As Integer = 0

        If i_계산종류 = 0 Then
            ' Nothing is computed while the end box still holds its string-table text.
            If GetEndDateMaskBox().Text = StringTable.StringTable.GetResourceString(239676) Then
                Return
            End If

            ' The added 1 counts both ends, so equal start and end dates give 1, and a DateDiff
            ' result of 4 gives 5.
            n_alaram_Value = DateDiff(StringTable.StringTable.GetResourceString(239700), GetStartDateMaskBox().Text, GetEndDateMaskBox().Text) + 1
            GetDayCountInput().Text = n_alaram_Value

        Else
            ' A count of zero or less leaves the end date untouched; a count of 1 gives an end
            ' date equal to the start, since 1 - 1 adds nothing.
            If Val(GetDayCountInput().TextNoComma) > 0 Then
                GetEndDateMaskBox().Text = Format(DateAdd(StringTable.StringTable.GetResourceString(239706), Val(GetDayCountInput().TextNoComma) - 1, GetStartDateMaskBox().Text), StringTable.StringTable.GetResourceString(239712))
            Else
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes OperatorName back before closing; OnFormClosingSave writes the same value again if it
    ''' is also raised.
    ''' </summary>
    Private Sub OnCancelAndClose(e As Object, g As EventArgs)
        GlobalState.DatabaseName = OperatorName
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every staged selection becomes an empty string, except OptionFlagCode, which gets a
    ''' string-table default.
    ''' </summary>
    Public Sub 입력변수CLEAR하기_2025()

        SelectedTypeLabel = ""
        SelectedOptionText = ""
        StagedPrimaryStore = ""
        StagedSecondaryStore = ""
        StagedPrimaryArticle = ""
        StagedSecondaryArticle = ""
        SelectedTypeText = ""
        SelectedShopName = ""
        FirstDepositName = ""
        SecondDepositName = ""
        ExtraDepositText = ""
        SecondOptionAmount = ""
        SelectedMonthText = ""
        SelectedCodeText = ""
        OptionOneText = ""
        OptionTwoText = ""
        OptionThreeValue = ""
        OptionFourValue = ""
        OptionFiveText = ""
        OptionSevenValue = ""
        _withdrawAgencyText = ""
        OptionEightText = ""
        _settingValueText = ""

        OptionFlagCode = StringTable.StringTable.GetResourceString(239736)

    End Sub

    ''' <summary>
    ''' Clears the input controls; the payment box, start and end dates and withdraw percent get
    ''' defaults instead of blanks.
    ''' </summary>
    Public Sub TEXT_클리어하기()
        GetCategoryComboBox().Text = ""
        GetPaymentComboBox().Text = StringTable.StringTable.GetResourceString(239742)
        GetMonthComboBox().Text = ""
        StatusLabel().Text = ""
        CategoryBox.Text = ""
        lblDepositShopDriver().Text = ""
        GetStartDateMaskBox().Text = Format(Now, StringTable.StringTable.GetResourceString(239748))
        GetEndDateMaskBox().Text = StringTable.StringTable.GetResourceString(239772)
        GetDayCountInput().Text = ""
        GetLimitInput().Text = ""
        numWithdrawPercent().Text = StringTable.StringTable.GetResourceString(239796)
        EnableCheckBox.Checked = False
        LimitInput.Text = ""
        GetAmountInput().Text = ""
        TaxInput.Text = ""
        RateInput.Text = ""
        GetNameTextBox().Text = ""
        StatusLabel().Text = ""
        lblDepositShopDriver().Text = ""

        ' Lets pending repaints and messages run before control returns to the caller.
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' The record keys are cleared first, then the staged variables, then the controls.
    ''' </summary>
    Private Sub OnResetClick(e As Object, g As EventArgs)
        S관리번호 = ""
        I번호 = 0
        입력변수CLEAR하기_2025()
        TEXT_클리어하기()
    End Sub

End Class
End Namespace
