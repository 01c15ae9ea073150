' A partial of the option-settings form that validates and saves a deduction option, fills its
' branch, store and article lists, and matches search words. OnSaveClick runs a fixed chain of
' checks; the first one that fails shows a message and stops the save. If every check passes, the
' save either inserts a new entry or, after the user confirms, deletes the current one and then
' inserts. Choosing a branch loads its dealers into a grid and four combo boxes. Choosing a dealer
' loads the store and article grids for it.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class Frm_0_0_1_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only in OnSaveClick. When it is zero the save goes straight to 차감종류_신규입력_2025; any
    ''' other value first asks the user, then removes that code's data and inserts again.
    ''' </summary>
    Dim Lng_대여조정코드 As Long

    ''' <summary>
    ''' Each check below runs in turn. On the first failure it shows a message, often focuses the
    ''' offending control, and exits before anything is written.
    ''' </summary>
    Private Sub OnSaveClick(sender As Object, e As EventArgs)

        ' A new record (_currentId 0) skips the permission check. For an existing record, the
        ' saved option text selects a rule: two texts need PermissionLevel 1, the third needs
        ' FailedCount 1, and any other text passes.
        If _currentId = 0 Then
            _calcStartText = ""
        Else
            Select Case SavedSelectedOptionText
                Case StringTable.StringTable.GetResourceString(239802)
                    If App.DataAccess.ReportBuilder.PermissionLevel = 1 Then
                    Else
                        MsgBox(StringTable.StringTable.GetResourceString(239810), MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                Case StringTable.StringTable.GetResourceString(239880)
                    If App.DataAccess.ReportBuilder.PermissionLevel = 1 Then
                    Else
                        MsgBox(StringTable.StringTable.GetResourceString(239888), MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                Case StringTable.StringTable.GetResourceString(239958)
                    If App.DataAccess.ReportBuilder.FailedCount = 1 Then
                    Else
                        MsgBox(StringTable.StringTable.GetResourceString(239966), MsgBoxStyle.Critical)
                        Exit Sub
                    End If
            End Select

        End If

        입력변수CLEAR하기_2025()

        ' Rejects a save only when the limit is zero or negative, the checkbox is ticked and the
        ' second amount is zero. For example, limit "0" with amount "0" fails, but amount "5"
        ' passes. Val returns 0 for non-numeric text.
        If Val(GetLimitInput().TextNoComma) < 0 Or Val(GetLimitInput().TextNoComma) = 0 Then
            If get_EnableCheckBox().Checked = True And Val(GetAmountInput2().Text) = 0 Then
                GetLimitInput().Focus()
                MsgBox(StringTable.StringTable.GetResourceString(240062), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' The month, type, status and category controls are checked in this order, so the first
        ' empty one is the one that gets focus.
        If GetMonthComboBox().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(240096), MsgBoxStyle.Critical)
            GetMonthComboBox().Focus()
            Exit Sub
        End If


        If GetTypeComboBox().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(240170), MsgBoxStyle.Critical)
            GetTypeComboBox().Focus()
            Exit Sub
        End If
        If GetStatusLabel().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(240214), MsgBoxStyle.Critical)
            GetStatusLabel().Focus()
            Exit Sub
        End If

        If get_CategoryBox().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(240290), MsgBoxStyle.Critical)
            get_CategoryBox().Focus()
            Exit Sub
        End If

        ' The category decides which dependent field matters. Two values clear both the type box
        ' and the total label. One value clears the total and requires the type box. Two others
        ' require the total label.
        If get_CategoryBox().Text = StringTable.StringTable.GetResourceString(240364) Or get_CategoryBox().Text = StringTable.StringTable.GetResourceString(240372) Then
            get_TypeBox().Text = ""
            GetTotalLabel2().Text = ""
        ElseIf get_CategoryBox().Text = StringTable.StringTable.GetResourceString(240380) Then
            GetTotalLabel2().Text = ""
            If get_TypeBox().Text = "" Then
                MsgBox(StringTable.StringTable.GetResourceString(240390), MsgBoxStyle.Critical)
                get_TypeBox().Focus()
                Exit Sub
            End If
        ElseIf get_CategoryBox().Text = StringTable.StringTable.GetResourceString(240434) Or get_CategoryBox().Text = StringTable.StringTable.GetResourceString(240442) Then
            If GetTotalLabel2().Text = "" Then
                MsgBox(StringTable.StringTable.GetResourceString(240450), MsgBoxStyle.Critical)
                GetTotalLabel2().Focus()
                Exit Sub
            End If
        End If

        ' This reads GetCategoryComboBox, a different control from get_CategoryBox above. The
        ' first value caps the limit at 100000 and the second at 1000; both cap the second amount
        ' at 10. For example, a limit of 150000 fails under the first value, and an amount of 11
        ' fails under either.
        Select Case (GetCategoryComboBox().Text)

            Case StringTable.StringTable.GetResourceString(240526)
                If Val(GetLimitInput().TextNoComma) > 100000 Or (Val(GetAmountInput2().Text) > 10) Then
                    MsgBox(StringTable.StringTable.GetResourceString(240536), MsgBoxStyle.Critical)
                    GetLimitInput().Focus()
                    Exit Sub
                End If
            Case StringTable.StringTable.GetResourceString(240602)
                If Val(GetLimitInput().TextNoComma) > 1000 Or (Val(GetAmountInput2().Text) > 10) Then
                    MsgBox(StringTable.StringTable.GetResourceString(240614), MsgBoxStyle.Critical)
                    Exit Sub
                End If
        End Select

        ' An existing record in this category can be saved only by a user whose group equals the
        ' resource text.
        If (get_CategoryBox().Text = StringTable.StringTable.GetResourceString(240680) And _currentId > 0) And AppGlobals.GlobalState.UserGroup <> StringTable.StringTable.GetResourceString(240688) Then
            MsgBox(StringTable.StringTable.GetResourceString(240698), MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' For this category on an existing record, unless FailedCount is 1, the stored category
        ' code must begin with the current user's name (IndexOf returns 0). With user "ab", the
        ' code "ab12" passes and "12ab" fails.
        If (get_CategoryBox().Text = StringTable.StringTable.GetResourceString(240768) And _currentId > 0) Then
            If App.DataAccess.ReportBuilder.FailedCount <> 1 Then
                If _selectedCategoryCode.IndexOf(AppGlobals.GlobalState.CurrentUser) <> 0 Then
                    MsgBox(StringTable.StringTable.GetResourceString(240776), MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
        End If

        ' Trimmed here, so text made only of spaces is treated as empty.
        If GetCategoryComboBox().Text.Trim = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(240840), MsgBoxStyle.Critical)
            GetCategoryComboBox().Focus()
            Exit Sub
        Else
        End If

        ' This runs whatever the checkbox state: a limit and a second amount that are both zero
        ' always stop the save.
        If Val(GetLimitInput().TextNoComma) = 0 And (Val(GetAmountInput2().Text) = 0) Then
            MsgBox(StringTable.StringTable.GetResourceString(240868), MsgBoxStyle.Critical)
            GetLimitInput().Focus()
            Exit Sub
        Else
        End If

        선택항목을_TEXT를_변수로_2025()

        ' Choosing No abandons the save even though every check has passed. Choosing Yes clears
        ' _calcStartText, deletes the current code's data, then inserts.
        If Lng_대여조정코드 = 0 Then
            차감종류_신규입력_2025()
        Else
            If MsgBox(StringTable.StringTable.GetResourceString(240900), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                _calcStartText = ""
                현재자료_출금중지_코드삭제(Lng_대여조정코드)
                차감종류_신규입력_2025()
            Else
                Exit Sub
            End If
        End If

    End Sub


    ''' <summary>
    ''' _previousBranchName keeps the last branch, so picking the same branch again does not query
    ''' again. Any other branch loads its dealers with the flag 1.
    ''' </summary>
    Private Sub OnBranchSelectedChanged(sender As Object, e As EventArgs)

        SourceArticleText = PeriodComboBox().SelectedItem.ToString

        If _previousBranchName = SourceArticleText Then
            Exit Sub
        Else
            _previousBranchName = SourceArticleText
        End If
        대리점읽어오기_2025(SourceArticleText, 1)

    End Sub

    ''' <summary>
    ''' The selected text is copied into the fields and the four controls before the duplicate
    ''' check, so they update even when the same dealer is picked again. Only a new dealer reloads
    ''' the store and article grids and calls 원본기사_복사하기_2025 with empty arguments.
    ''' </summary>
    Private Sub OnStoreSelectedChanged(sender As Object, e As EventArgs)

        _rowTextJ = CategoryComboBox().SelectedItem.ToString
        _hasSelection = True
        _isDirty = True
        SelectedDealer = _rowTextJ
        _articleCodeInput = _rowTextJ
        GetSourceComboBox().Text = _rowTextJ
        get_TypeBox().Text = _rowTextJ
        GetTypeComboBox().Text = _rowTextJ
        If OperatorName = _rowTextJ Then
            Exit Sub
        End If

        OperatorName = _rowTextJ
        상점읽어오기_2025(_rowTextJ)
        기사읽어오기_2025(_rowTextJ)
        원본기사_복사하기_2025("", "")

    End Sub

    ''' <summary>
    ''' Builds the query from resource fragments with the branch name placed between two of them.
    ''' Doubling single quotes keeps a name like O'Neil inside one SQL literal. Results fill
    ''' _branchTable through _adapterSettingsDetail and reach the history grid through
    ''' _bindingBranches, whose filter is cleared so every row shows.
    ''' </summary>
    Public Sub 대리점읽어오기_2025(ByVal S_A지사명 As String, ByVal i_지사장여부 As Integer)

        get_SummaryGrid().VirtualMode = True
        Dim S_SQL As String = ""
        S_SQL = StringTable.StringTable.GetResourceString(240992)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241046)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241116)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241164)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241214) & Replace(S_A지사명, "'", "''") & StringTable.StringTable.GetResourceString(241248)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241340)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241380)

        '요약 : 데이터테이블 불러오기
        DataAccess2.ServerRegistry.ConfigureServerFive()
        DataAccess2.ServerRegistry.Server14.GetDatatable(S_SQL, _adapterSettingsDetail, _branchTable)

        _bindingBranches.DataSource = _branchTable
        _bindingBranches.Filter = ""
        get_HistoryGrid().DataSource = _bindingBranches
        ' Pumps pending window messages before RowCount is read below.
        System.Windows.Forms.Application.DoEvents()

        CategoryComboBox().Items.Clear()
        GetTypeComboBox().Items.Clear()
        get_TypeBox().Items.Clear()
        GetSourceComboBox().Items.Clear()

        ' The combo items come from the first cell of each grid row, trimmed, and the same text
        ' goes into all four combos. With no rows, the header panel is hidden and each combo holds
        ' only EmptyPlaceholder.
        If get_HistoryGrid().RowCount > 0 Then

            HeaderPanel().Visible = True
            CategoryComboBox().Items.Clear()
            GetTypeComboBox().Items.Clear()
            get_TypeBox().Items.Clear()
            GetSourceComboBox().Items.Clear()


            Dim html As String

            For i As Integer = 0 To get_HistoryGrid().RowCount - 1
                html = get_HistoryGrid().Rows(i).Cells(0).Value.ToString.Trim

                CategoryComboBox().Items.Add(html)
                GetTypeComboBox().Items.Add(html)
                get_TypeBox().Items.Add(html)
                GetSourceComboBox().Items.Add(html)
            Next
        Else
            HeaderPanel().Visible = False
            CategoryComboBox().Items.Add(EmptyPlaceholder)
            GetTypeComboBox().Items.Add(EmptyPlaceholder)
            get_TypeBox().Items.Add(EmptyPlaceholder)
            GetSourceComboBox().Items.Add(EmptyPlaceholder)
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as 대리점읽어오기_2025, with the quote-doubled dealer name. Rows go through
    ''' _adapterMonthlyDeducts into _storeTable and reach the expense grid through _bindingRegions
    ''' with the filter cleared.
    ''' </summary>
    Public Sub 상점읽어오기_2025(ByVal S_대리점명 As String)

        get_ExpenseGrid().VirtualMode = True
        Dim S_SQL As String = ""
        S_SQL = StringTable.StringTable.GetResourceString(241414)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241444)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241506) & Replace(S_대리점명, "'", "''") & StringTable.StringTable.GetResourceString(241542)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241612)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241644)

        '요약 : 데이터테이블 불러오기
        DataAccess2.ServerRegistry.ConfigureServerThree()
        DataAccess2.ServerRegistry.Server13.GetDatatable(S_SQL, _adapterMonthlyDeducts, _storeTable)

        _bindingRegions.DataSource = _storeTable
        _bindingRegions.Filter = ""
        get_ExpenseGrid().DataSource = _bindingRegions
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Same pattern for articles. It takes the same dealer name as 상점읽어오기_2025 and binds
    ''' _articleTable to the option grid through _articleBindingSource.
    ''' </summary>
    Public Sub 기사읽어오기_2025(ByVal S_대리점명 As String)
        get_OptionGrid().VirtualMode = True
        Dim S_SQL As String = ""
        S_SQL = StringTable.StringTable.GetResourceString(241674)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241704)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241766) & Replace(S_대리점명, "'", "''") & StringTable.StringTable.GetResourceString(241802)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241872)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(241904)

        '요약 : 데이터테이블 불러오기
        DataAccess2.ServerRegistry.ConfigureServerFour()
        DataAccess2.ServerRegistry.Server12.GetDatatable(S_SQL, _adapterWithdrawHistory, _articleTable)

        _articleBindingSource.DataSource = _articleTable
        _articleBindingSource.Filter = ""
        get_OptionGrid().DataSource = _articleBindingSource
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' The word is upper-cased and stripped of every space. An empty word, or an S_입출금 that matches
    ''' neither case, exits without setting B_검색결과, so the caller keeps its earlier value. Each case
    ''' swaps four specific words for replacements and records the swapped word in _shopSearchWord
    ''' or _articleSearchWord.
    ''' </summary>
    Public Sub 단어검색시작하기_2025_07(ByVal s_상점기사명 As String, ByVal s_검색단어 As String, ByRef B_검색결과 As Boolean, ByVal S_입출금 As String)

        s_검색단어 = UCase(s_검색단어).Replace(" ", "")

        If s_검색단어.Trim = "" Then
            Exit Sub
        End If
        ' Only a word swapped below is written back to the search box, which the user is typing in.
        Dim s_입력단어 As String = s_검색단어

        Select Case S_입출금
            Case StringTable.StringTable.GetResourceString(241940)
                Select Case s_검색단어
                    Case StringTable.StringTable.GetResourceString(241948)
                        s_검색단어 = StringTable.StringTable.GetResourceString(241954)
                        _shopSearchWord = s_검색단어
                    Case StringTable.StringTable.GetResourceString(241962)
                        s_검색단어 = StringTable.StringTable.GetResourceString(241968)
                        _shopSearchWord = s_검색단어
                    Case StringTable.StringTable.GetResourceString(241976)
                        s_검색단어 = StringTable.StringTable.GetResourceString(241982)
                        _shopSearchWord = s_검색단어
                    Case StringTable.StringTable.GetResourceString(241990)
                        s_검색단어 = StringTable.StringTable.GetResourceString(241996)
                        _shopSearchWord = s_검색단어
                End Select
                ' The search box is rewritten only when EditMode is above 10 (reset sets 21 or 22)
                ' and the word was actually swapped.
                If (EditMode > 10) AndAlso s_검색단어 <> s_입력단어 Then GetSearchBox().Text = s_검색단어
                Dim s_검색할자료 As String = UCase(s_상점기사명.Replace(" ", ""))

                ' The name is normalised the same way as the word, so "Ab c" becomes "ABC" before
                ' the phonetic comparison.
                If PhoneticMatching.PhoneticMatcher.MatchesPhonetically(s_검색할자료, s_검색단어, 1) = True Then
                    B_검색결과 = True
                Else
                    B_검색결과 = False
                End If

            Case StringTable.StringTable.GetResourceString(242010)
                Select Case s_검색단어
                    Case StringTable.StringTable.GetResourceString(242018)
                        s_검색단어 = StringTable.StringTable.GetResourceString(242024)
                        _articleSearchWord = s_검색단어
                    Case StringTable.StringTable.GetResourceString(242032)
                        s_검색단어 = StringTable.StringTable.GetResourceString(242038)
                        _articleSearchWord = s_검색단어
                    Case StringTable.StringTable.GetResourceString(242046)
                        s_검색단어 = StringTable.StringTable.GetResourceString(242052)
                        _articleSearchWord = s_검색단어
                    Case StringTable.StringTable.GetResourceString(242060)
                        s_검색단어 = StringTable.StringTable.GetResourceString(242066)
                        _articleSearchWord = s_검색단어
                End Select
                If (EditMode > 10) AndAlso s_검색단어 <> s_입력단어 Then GetSearchBox().Text = s_검색단어

                Dim s_검색할자료 As String = UCase(s_상점기사명.Replace(" ", ""))
                ' Same comparison as the shop case, applied to the article name.
                If PhoneticMatching.PhoneticMatcher.MatchesPhonetically(s_검색할자료, s_검색단어, 1) = True Then
                    B_검색결과 = True
                Else
                    B_검색결과 = False
                End If

        End Select

    End Sub


    ''' <summary>
    ''' Resets the search state, then uses the month combo text to choose between copying shops
    ''' (EditMode 22) and copying articles (EditMode 21). Any other text copies nothing and leaves
    ''' EditMode unchanged. The button panel is shown in every case.
    ''' </summary>
    Private Sub OnResetClick2(sender As Object, e As EventArgs)
        CurrentGridMode = StringTable.StringTable.GetResourceString(242080)
        GetSearchBox().Text = ""
        SearchKeyword = ""
        If GetMonthComboBox().Text = StringTable.StringTable.GetResourceString(242088) Then
            EditMode = 22
            원본상점_복사하기_2025(SearchKeyword, StringTable.StringTable.GetResourceString(242096))
        ElseIf GetMonthComboBox().Text = StringTable.StringTable.GetResourceString(242104) Then
            EditMode = 21
            원본기사_복사하기_2025(SearchKeyword, StringTable.StringTable.GetResourceString(242112))
        End If
        GetButtonPanel().Visible = True
    End Sub

End Class
End Namespace
