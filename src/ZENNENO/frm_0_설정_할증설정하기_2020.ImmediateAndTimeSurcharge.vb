' Fills a view grid of shop surcharge rows from a source grid, filters it by shop group or by name
' search, and saves immediate or time surcharge settings for the rows selected in the view. 상점읽기
' and 상점검색 copy rows by column index from GetSurchargeSourceGrid into GetSurchargeGrid; the group
' combo box handlers and the reset handler call 상점읽기, and the search box key handlers call 상점검색.
' The three save routines share one pattern: loop over the selected view rows, set
' _selectedShopCode and _selectedShopId for each row, call a per-shop save, run one more
' statement, reload through 상점자료읽기 and reselect a shop. Per-shop values reach the save routines
' through the shared fields _surchargeValues, _selectedShopCode and _selectedShopId, not through
' parameters, so each field must be set just before its routine runs.
Namespace ZENNENO
Partial Public Class frm_0_설정_할증설정하기_2020
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to False at the start of each key down in the search box.
    ''' </summary>
    Dim in_Mem_IMEmod_2 As Boolean

    ''' <summary>
    ''' Rebuilds the view grid from GetSurchargeSourceGrid. Row 0 is always the summary row, and shop
    ''' rows follow from row 1. An empty group name keeps every shop.
    ''' </summary>
    Sub 상점읽기(s_그룹명 As String)

        ' Clears the name search so the view does not pair a leftover search text with the newly
        ' loaded group list.
        GetStoreSearchBox().Text = "" '상점명 검색란 클리어
        ' Setting RowCount to 1 drops all shop rows and keeps row 0, which is reused as the
        ' summary row.
        GetSurchargeGrid().RowCount = 1 '보기영역 초기화
        ' Column counts must match, because every copy loop below pairs view column j with source
        ' column j by index.
        GetSurchargeGrid().ColumnCount = GetSurchargeSourceGrid().ColumnCount '보기영역 컬럼수 초기화
        GetSurchargeGrid().Rows(0).Cells(0).Value = "[기본할증]" '첫번째 로우는 기본 할증으로 구분한다.
        GetSurchargeGrid().Rows(0).Cells(1).Value = ""
        GetSurchargeGrid().Rows(0).Cells(0).Style.BackColor = Color.Yellow
        ' Row 0 takes its values from the first row of GetAgencyDefaultGrid only when that grid has rows.
        ' Otherwise it keeps just the label.
        If GetAgencyDefaultGrid().RowCount > 0 Then
            '\\ 기본할증 내용을 삽입한다.
            For i As Integer = 0 To GetSurchargeGrid().ColumnCount - 1
                ' Column names are copied only in this branch. The save routines later look up
                ' view cells by the names "상점명" and "할증관리번호", so they depend on those names being
                ' set here or earlier.
                GetSurchargeGrid().Columns(i).Name = GetSurchargeSourceGrid().Columns(i).Name
                GetSurchargeGrid().Rows(0).Cells(i).Value = GetAgencyDefaultGrid().Rows(0).Cells(i).Value
                GetSurchargeGrid().Rows(0).Cells(i).Style.BackColor = Color.Yellow
                ' Column 0 is skipped here because its width and alignment are set after the rows
                ' are filled.
                If (i = 0) Then
                Else
                    GetSurchargeGrid().Columns(i).Width = 70
                    GetSurchargeGrid().Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End If
            Next
        End If
        ' This overwrites the label copied in from GetAgencyDefaultGrid row 0, so row 0 always reads
        ' "[전체상점]".
        GetSurchargeGrid().Rows(0).Cells(0).Value = "[전체상점]" '첫번째 로우는 기본 할증으로 구분한다.
        GetSurchargeGrid().Rows(0).Cells(1).Value = ""

        Dim end_j As Integer = 0
        If GetSurchargeSourceGrid().RowCount > 0 Then

            ' Shop rows start at 1 so row 0 stays the summary row. For example, with group "A" and
            ' source groups A, B, A, view rows 1 and 2 take source rows 0 and 2, and RowCount ends
            ' at 3.
            end_j = 1
            For i As Integer = 0 To GetSurchargeSourceGrid().RowCount - 1
                If (s_그룹명 = "") Or (s_그룹명 = GetSurchargeSourceGrid().Rows(i).Cells("상점그룹").Value.ToString) Then

                    '\\ 기본할증 내용을 삽입한다.
                    GetSurchargeGrid().RowCount = end_j + 1
                    For j As Integer = 0 To GetSurchargeSourceGrid().ColumnCount - 1
                        GetSurchargeGrid().Rows(end_j).Cells(j).Value = GetSurchargeSourceGrid().Rows(i).Cells(j).Value
                    Next
                    end_j = end_j + 1
                End If
            Next
        End If
        GetSurchargeGrid().ClearSelection()

        ' Column 0 formatting is applied on every path, including when GetAgencyDefaultGrid has no
        ' rows.
        GetSurchargeGrid().Columns(0).Width = 250
        GetSurchargeGrid().Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Lets the form process pending messages so the refilled grid repaints before control
        ' returns.
        Application.DoEvents()


    End Sub

    Private Sub OnResetClick(sender As Object, e As EventArgs)
        ' An empty group is then passed to 상점읽기, which lists every shop.
        GetStoreGroupComboBox().Text = "" '상점그룹 선택란 클리어
        상점읽기("")
    End Sub

    Private Sub OnGroupTextChanged(sender As Object, e As EventArgs)
        ' Empty text is ignored here, so going back to all shops happens only through the reset
        ' handler.
        If (GetStoreGroupComboBox().Text = "") Then Exit Sub
        상점읽기(GetStoreGroupComboBox().Text)
    End Sub

    Private Sub OnGroupLeave(sender As Object, e As EventArgs)
        ' On leave, the reload is skipped when the text equals _currentStoreName or is empty.
        If (_currentStoreName = GetStoreGroupComboBox().Text) Then Exit Sub
        If (GetStoreGroupComboBox().Text = "") Then Exit Sub

        상점읽기(GetStoreGroupComboBox().Text)

    End Sub

    Private Sub OnSearchKeyDown(sender As Object, e As KeyEventArgs)
        '---------------------------------------------
        ' 한글 붙여넣기 기능
        '---------------------------------------------
        in_Mem_IMEmod_2 = False
        ' ProcessKey is the code reported while the IME is composing, such as during Korean input.
        ' Skipping it lets the composition finish before any check or search runs.
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        ' Ctrl+V only moves focus and changes the hint, then exits before any search.
        If e.KeyCode = Keys.V And e.Control Then
            GetStoreSearchBox().Focus()
            GetStoreSearchBox().HintDetails.HintText = "Paste 금지"
            Exit Sub
        End If
        ' Growth of more than two characters since the last key up counts as a paste. For example,
        ' _lastInputText "ab" (2) and text "abcde" (5) give 3, so the search is skipped.
        If GetStoreSearchBox().Text.Length - _lastInputText.Length > 2 Then
            GetStoreSearchBox().Focus()
            GetStoreSearchBox().HintDetails.HintText = "복붙금지_다시입력요"

            Exit Sub
        End If
        ' Enter searches at once; key up also searches, so Enter can trigger two searches.
        If e.KeyCode = Keys.Enter Then
            Call 상점검색(GetStoreSearchBox().Text)
        End If

    End Sub

    Private Sub OnSearchKeyUp(sender As Object, e As KeyEventArgs)
        If (e.KeyCode = Keys.ProcessKey) Then Exit Sub

        ' Records the text after each non-IME key up, giving the baseline the next key down
        ' measures growth against.
        _lastInputText = GetStoreSearchBox().Text
        Call 상점검색(GetStoreSearchBox().Text)


    End Sub

    Sub 상점검색(S_상점명 As String)
        Dim 누적로우 = 0
        ' Rows.Clear removes the summary row too, so search results start at row 0 and carry no
        ' "[전체상점]" row.
        GetSurchargeGrid().Rows.Clear()

        For i As Integer = 0 To GetSurchargeSourceGrid().RowCount - 1
            ' Matching is a substring test on column 0, and an empty search text matches every row
            ' because IndexOf returns 0. For example, "마트" matches a row reading "행복마트 본점".
            If (GetSurchargeSourceGrid().Rows(i).Cells(0).Value.ToString.IndexOf(S_상점명) >= 0) Then
                GetSurchargeGrid().RowCount = 누적로우 + 1
                For j As Integer = 0 To GetSurchargeSourceGrid().ColumnCount - 1
                    GetSurchargeGrid().Rows(누적로우).Cells(j).Value = GetSurchargeSourceGrid().Rows(i).Cells(j).Value
                Next
                누적로우 = 누적로우 + 1
            End If
        Next
        GetSurchargeGrid().ClearSelection()
        GetSurchargeGrid().Columns(0).Width = 250
        GetSurchargeGrid().Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' 상점_읽은내용_변수에저장 runs once for each selected row, right before that row's shop fields are set
    ''' and the per-shop save runs. Rows with a blank trimmed 상점명 are skipped.
    ''' </summary>
    Sub 선택상점_자료저장하기()
        Dim str_선택 As String = ""
        '\\ 상점 미리선택 후 스킵됨 -------------------------------------
        For i As Integer = 0 To GetSurchargeGrid().RowCount - 1
            If (GetSurchargeGrid().Rows(i).Selected = True) Then
                상점_읽은내용_변수에저장()
                _selectedShopCode = GetSurchargeGrid().Rows(i).Cells("상점명").Value.ToString.Trim
                _selectedShopId = CLng(GetSurchargeGrid().Rows(i).Cells("할증관리번호").Value)
                If (_selectedShopCode = "") Then
                Else
                    선택상점_내용저장하기()
                End If
            End If
        Next

        ' This statement runs once after the loop, however many rows were selected, even when none
        ' were. DatabaseName and SqlKeyword are spliced between resource fragments.
        Dim SQL As String
        SQL = ""
        SQL = SQL & StringTable.StringTable.GetResourceString(1479134)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479184)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479266)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479292)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479324) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1479330)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479338)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479366) & AppGlobals.GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(1479402)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479410)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479422)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479436)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479458)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479468)


        '\\ 선택된 상점 UPDATE ----------------------------------------------------

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQL) <> -1 Then

        Else
            ' ExecuteSQL returning -1 counts as failure. The per-shop saves already done stay in
            ' place, and neither the reload nor the reselection happens.
            MsgBox("저장실패", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' _selectedShopCode is overwritten for each row, so only the last selected shop processed
        ' is reselected. If no row was selected, it keeps whatever value it held before.
        str_선택 = _selectedShopCode
        ' The reload replaces the grid rows and so drops the previous selection, which is why a
        ' row is selected again below.
        Call 상점자료읽기()

        '--------------------------------------------------------------------
        '재조회 후 선택해 준다. 
        '--------------------------------------------------------------------
        GetSurchargeGrid().ClearSelection()
        For i As Integer = 0 To GetSurchargeGrid().RowCount - 1
            ' Only the first row whose trimmed 상점명 matches is selected.
            If (GetSurchargeGrid().Rows(i).Cells("상점명").Value.ToString.Trim = str_선택) Then

                GetSurchargeGrid().Rows(i).Selected = True
                Exit For
            End If
        Next
        '----------------------------------------------------------------------

        MsgBox("완료되었습니다.")


    End Sub


    Sub 선택상점_즉시할증만적용하기()
        Dim str_선택 As String = ""
        '\\ 상점 미리선택 후 스킵됨 -------------------------------------
        For i As Integer = 0 To GetSurchargeGrid().RowCount - 1
            If (GetSurchargeGrid().Rows(i).Selected = True) Then
                ' Reads the amount text without commas. For example, "1,500" gives "1500", which
                ' parses and is stored; "abc" fails to parse and stores "".
                Dim baseFeeText As String = GetInstantSurchargeAmountInput().TextNoComma
                Dim parsedBaseFee As Decimal
                If Decimal.TryParse(baseFeeText, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, parsedBaseFee) Then
                    ' Slot 33 holds the amount and slot 34 holds the flag. Both come from the form
                    ' inputs, not from the row, so every selected shop gets the same values.
                    _surchargeValues(33) = baseFeeText.Trim
                Else
                    _surchargeValues(33) = ""
                End If

                ' The checkbox state becomes "1" or "0" in slot 34.
                If (GetInstantSurchargeCheck().Checked) Then
                    _surchargeValues(34) = ("1")
                Else
                    _surchargeValues(34) = ("0")
                End If

                _selectedShopCode = GetSurchargeGrid().Rows(i).Cells("상점명").Value.ToString.Trim
                _selectedShopId = CLng(GetSurchargeGrid().Rows(i).Cells("할증관리번호").Value)
                If (_selectedShopCode = "") Then
                Else
                    선택상점_즉시만_내용저장하기()
                End If
            End If
        Next

        ' The same trailing-statement pattern as in 선택상점_자료저장하기, built from a different set of
        ' resource fragments.
        Dim SQL As String
        SQL = ""
        SQL = SQL & StringTable.StringTable.GetResourceString(1479542)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479592)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479674)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479700)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479732) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1479738)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479746)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479774) & AppGlobals.GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(1479810)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479818)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479830)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479844)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479866)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479876)


        '\\ 선택된 상점 UPDATE ----------------------------------------------------

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQL) <> -1 Then

        Else
            ' On failure the immediate surcharge values written per shop remain, and no reload
            ' follows.
            MsgBox("저장실패", MsgBoxStyle.Critical)
            Exit Sub
        End If
        str_선택 = _selectedShopCode
        Call 상점자료읽기()

        '--------------------------------------------------------------------
        '재조회 후 선택해 준다. 
        '--------------------------------------------------------------------
        GetSurchargeGrid().ClearSelection()
        For i As Integer = 0 To GetSurchargeGrid().RowCount - 1
            If (GetSurchargeGrid().Rows(i).Cells("상점명").Value.ToString.Trim = str_선택) Then

                GetSurchargeGrid().Rows(i).Selected = True
                Exit For
            End If
        Next
        '----------------------------------------------------------------------

        MsgBox("완료되었습니다.")


    End Sub
    Private Sub OnApplyImmediateClick(sender As Object, e As EventArgs)
        선택상점_즉시할증만적용하기()
    End Sub

    ''' <summary>
    ''' Builds one statement that inserts slots 34 and 33 twice each, along with CurrentUser,
    ''' DatabaseName and the shop code. It relies on the caller having set all of these just before.
    ''' </summary>
    Sub 선택상점_즉시만_내용저장하기()
        Dim SQL As String
        Dim str_Appos As String
        Dim shin_Appos As String
        Dim shin_DPappos As String
        SQL = ""
        shin_Appos = ""
        str_Appos = ""
        shin_DPappos = ""

        SQL = StringTable.StringTable.GetResourceString(1479920)
        SQL = SQL & StringTable.StringTable.GetResourceString(1479978) & _surchargeValues(34) & StringTable.StringTable.GetResourceString(1480000)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480014) & _surchargeValues(33) & StringTable.StringTable.GetResourceString(1480036)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480050)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480094) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1480112)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480126) & _surchargeValues(34) & StringTable.StringTable.GetResourceString(1480264) & _surchargeValues(33) & StringTable.StringTable.GetResourceString(1480270)
        ' Replace doubles each single quote so the shop code stays inside one quoted literal.
        SQL = SQL & StringTable.StringTable.GetResourceString(1480280) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1480320) & Replace(_selectedShopCode, "'", "''") & StringTable.StringTable.GetResourceString(1480352)

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQL) <> -1 Then
        Else
            MsgBox("저장실패", MsgBoxStyle.Critical)
        End If
        상점설정_변경_PUSH(_selectedShopId)
    End Sub

    Private Sub OnSaveTimeSurchargeClick(sender As Object, e As EventArgs)
        선택상점_시간할증만_내용저장하기()
    End Sub

    ''' <summary>
    ''' Unlike the immediate path, this loop reads no form inputs before the per-shop call; it only
    ''' sets _selectedShopCode and _selectedShopId.
    ''' </summary>
    Sub 선택상점_시간할증만_내용저장하기()
        Dim str_선택 As String = ""

        '\\ 상점 미리선택 후 스킵됨 -------------------------------------
        For i As Integer = 0 To GetSurchargeGrid().RowCount - 1
            If (GetSurchargeGrid().Rows(i).Selected = True) Then

                _selectedShopCode = GetSurchargeGrid().Rows(i).Cells("상점명").Value.ToString.Trim
                _selectedShopId = CLng(GetSurchargeGrid().Rows(i).Cells("할증관리번호").Value)
                If (_selectedShopCode = "") Then
                Else
                    Call 선택상점_시간할증_내용저장하기_상점()
                End If
            End If
        Next

        ' Runs once after the loop, even when no row was selected, with DatabaseName and
        ' SqlKeyword spliced in.
        Dim SQL As String
        SQL = ""
        SQL = SQL & StringTable.StringTable.GetResourceString(1480448)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480498)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480580)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480606)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480638) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1480644)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480652)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480680) & AppGlobals.GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(1480716)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480724)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480736)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480750)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480772)
        SQL = SQL & StringTable.StringTable.GetResourceString(1480782)


        '\\ 선택된 상점 UPDATE ----------------------------------------------------

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQL) <> -1 Then

        Else
            ' Failure exits before the reload, so the grid keeps its pre-save contents and
            ' selection.
            MsgBox("저장실패", MsgBoxStyle.Critical)
            Exit Sub
        End If
        str_선택 = _selectedShopCode
        ' Reloads the grid, then reselects the last selected shop whose save was attempted.
        Call 상점자료읽기()

        '--------------------------------------------------------------------
        '재조회 후 선택해 준다. 
        '--------------------------------------------------------------------
        GetSurchargeGrid().ClearSelection()
        ' The first row whose trimmed 상점명 equals the saved code is selected, and the search stops
        ' there.
        For i As Integer = 0 To GetSurchargeGrid().RowCount - 1
            If (GetSurchargeGrid().Rows(i).Cells("상점명").Value.ToString.Trim = str_선택) Then

                GetSurchargeGrid().Rows(i).Selected = True
                Exit For
            End If
        Next
        '----------------------------------------------------------------------

        MsgBox("완료되었습니다.")

    End Sub

End Class
End Namespace
