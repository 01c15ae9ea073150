' Adjusts the expense-option form to the chosen payment method, fills and filters name lists, and
' captures the form's selections into fields. The payment-method routine shows or hides the two
' detail panels and the checkbox, and fills captions from the category combo text. The search key
' handler chooses, from CurrentGridMode and the combo or category text, which copy routine refills
' DetailGrid from ExpenseGrid or OptionGrid. The capture routine reads the controls into Staged*,
' Selected* and Option* fields. The BF routine copies those same fields into their Saved*
' counterparts.
Imports ZENNENO.ResourceStrings.StringLookup
Imports System.Data.SqlClient
Namespace ZENNENO
Partial Public Class Frm_0_0_1_추가지출_옵션설정
    Inherits Form

    ''' <summary>
    ''' The category combo text picks one layout, matched against the payment-method constants; any
    ''' text not listed falls to Case Else, which hides both detail panels and the checkbox.
    ''' </summary>
    Sub 월자동차감설정확인()
        Select Case Me.GetCategoryComboBox().Text
            Case 추가결제방식선택_정산적용안함
                Me.GetDetailPanel2().Visible = False
                CType(Me.LimitInput, TextBox).Text = 추가결제_적요입력할때까지비워주세요
                Me.EnableCheckBox.Visible = True
                Me.EnableCheckBox.Text = 추가결제_정산적요항목넣기_하단열에각각
                Me.GetDetailPanel().Visible = True

            Case 추가결제방식선택_월자동차감
                Me.GetDetailPanel2().Visible = True
                CType(Me.LimitInput, TextBox).Text = 추가결제_이적요로차감처리
                Me.EnableCheckBox.Visible = False
                Me.GetDetailPanel().Visible = False

            Case 추가결제방식선택_노조입금
                Me.GetDetailPanel2().Visible = False
                CType(Me.LimitInput, TextBox).Text = 추가결제_노조입금처리
                Me.GetMonthComboBox().Text = StringTable.StringTable.GetResourceString(243182)
                Me.EnableCheckBox.Visible = True
                Me.EnableCheckBox.Text = StringTable.StringTable.GetResourceString(243190)
                Me.GetDetailPanel().Visible = True
                Me.CategoryBox.Text = StringTable.StringTable.GetResourceString(243222)

            Case 추가결제방식선택_월차감후미수금처리, 추가결제방식선택_월차감후진행, 추가결제_미수금자동연결처리값, 추가결제_미수금처리필요
                ' When the month combo and category box both hold these two resource strings, the
                ' controls are left exactly as they were; only other combinations get the hidden
                ' panels and captions below.
                If Me.GetMonthComboBox().Text = StringTable.StringTable.GetResourceString(243292) And Me.CategoryBox.Text = StringTable.StringTable.GetResourceString(243300) Then
                Else
                    Me.GetDetailPanel2().Visible = False
                    Me.StatusLabel.Text = StringTable.StringTable.GetResourceString(243308)
                    Me.EnableCheckBox.Visible = False
                    ' The checkbox caption is built from the current category text, so it changes
                    ' along with whichever of the four listed methods was chosen.
                    Me.EnableCheckBox.Text = Me.GetCategoryComboBox().Text & StringTable.StringTable.GetResourceString(243378)
                    Me.GetDetailPanel().Visible = False
                    Me.HintLabel.Text = Me.GetCategoryComboBox().Text
                    Me.CategoryBox.Text = StringTable.StringTable.GetResourceString(243398)
                End If

            Case 추가결제_기사입금
                Me.GetDetailPanel2().Visible = False
                Me.EnableCheckBox.Visible = False
                Me.EnableCheckBox.Text = 추가결제_입금자적요입력할때까지비워주세요
                Me.GetDetailPanel().Visible = False
                Me.HintLabel.Text = StringTable.StringTable.GetResourceString(243452)
                Me.StatusLabel.Text = StringTable.StringTable.GetResourceString(243468)
                Me.CategoryBox.Text = StringTable.StringTable.GetResourceString(243538)
                Me.CategoryBox.Text = StringTable.StringTable.GetResourceString(243548)
            Case Else
                Me.GetDetailPanel2().Visible = False
                Me.EnableCheckBox.Visible = False
                Me.GetDetailPanel().Visible = False
        End Select
        ' Pumps pending window messages so the visibility and caption changes are painted before
        ' the caller continues.
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Loads the drivers of one branch, sorted by name, into HistoryGrid through the shared
    ''' LookupAdapter and LookupTable. On a query failure it shows a message and returns without
    ''' rebinding.
    ''' </summary>
    Sub 기사To기사_입금기사명_items_입력하기_230421(S_대리점명 As String)
        SessionState.ConnectionSettings.SQL = "SELECT 기사명 FROM 기사 "
        ' Each single quote in the branch name is doubled so it stays inside the SQL string
        ' literal, e.g. O'Neil becomes 'O''Neil'.
        SessionState.ConnectionSettings.SQL = SessionState.ConnectionSettings.SQL & "where 대리점명 = '" & Replace(S_대리점명, "'", "''") & "'"
        SessionState.ConnectionSettings.SQL = SessionState.ConnectionSettings.SQL & " order by 기사명 asc"
        If DataLayer.DataAccess3.SqlHelper.GetDatatable(SessionState.ConnectionSettings.SQL, LookupAdapter, LookupTable) = False Then
            MessageBox.Show("입금기사명 items"): Exit Sub
        End If
        Me.GetHistoryGrid().DataSource = LookupTable
        ' With no drivers for the branch, TypeBox keeps its previous text; it is only set when at
        ' least one row came back.
        If Me.GetHistoryGrid().RowCount < 1 Then Exit Sub
        Me.TypeBox.Text = S_대리점명

    End Sub
    ''' <summary>
    ''' Rebuilds DetailGrid's single column from ExpenseGrid, keeping rows that match the keyword.
    ''' The header shows the deposit or withdrawal label and is tinted light green for deposits and
    ''' light cyan otherwise; turning off header visual styles lets that colour show.
    ''' </summary>
    Sub 원본상점_복사하기_2025(S_검색단어 As String, S_입출 As String)

        Me.DetailGrid.Columns(0).HeaderText = S_입출 & StringTable.StringTable.GetResourceString(243814)
        Me.DetailGrid.EnableHeadersVisualStyles = False
        If S_입출 = 공통_입금 Then
            Me.DetailGrid.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(192, 255, 192)
        Else
            Me.DetailGrid.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(192, 255, 255)
        End If

        ' With an empty source grid this empties the target grid and exits after the header is
        ' restyled.
        If Me.ExpenseGrid.RowCount <= 0 Then
            Me.DetailGrid.RowCount = 0
            Exit Sub
        End If
        ' The target is sized to the full source count first, so Rows(rCnt) always exists; rCnt
        ' can never pass r_idx + 1.
        Me.DetailGrid.RowCount = Me.ExpenseGrid.RowCount
        Dim rCnt As Integer = 0
        Dim sPass As Boolean = False
        Dim sRead As String = ""
        Dim sGubun As Boolean
        For r_idx = 0 To Me.ExpenseGrid.RowCount - 1
            sRead = Me.ExpenseGrid.Rows(r_idx).Cells(0).Value.ToString
            sGubun = False

            ' A blank or all-space keyword copies every row.
            If S_검색단어.Trim <> "" Then
                ' The helper may set sGubun itself. Otherwise the plain IndexOf test below selects
                ' the row: it is case-sensitive and uses the untrimmed keyword. For example,
                ' keyword "김" matches "김철수" at index 0.
                Call 단어검색시작하기_2025_07(sRead, S_검색단어, sGubun, S_입출)

                If sRead.IndexOf(S_검색단어) >= 0 Then
                    sGubun = True
                End If
            Else
                sGubun = True
            End If

            If sGubun = True Then
                ' Values are trimmed as they are copied, so the target shows no surrounding
                ' spaces.
                Me.DetailGrid.Rows(rCnt).Cells(0).Value = Me.ExpenseGrid.Rows(r_idx).Cells(0).Value.ToString.Trim
                rCnt = rCnt + 1
            End If
        Next r_idx
        ' Trims the pre-sized grid down to the matches: 10 source rows with 3 matches leave 3
        ' rows.
        Me.DetailGrid.RowCount = rCnt
        Me.DetailGrid.ClearSelection()
    End Sub
    ''' <summary>
    ''' Same filter-and-copy as the store version, but it reads from OptionGrid and uses its own
    ''' header resource.
    ''' </summary>
    Sub 원본기사_복사하기_2025(S_검색단어 As String, S_입출 As String)

        Me.DetailGrid.Columns(0).HeaderText = S_입출 & StringTable.StringTable.GetResourceString(243834)
        Me.DetailGrid.EnableHeadersVisualStyles = False
        If S_입출 = 공통_입금 Then
            Me.DetailGrid.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(192, 255, 192)
        Else
            Me.DetailGrid.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(192, 255, 255)
        End If

        If Me.OptionGrid.RowCount <= 0 Then
            Me.DetailGrid.RowCount = 0
            Exit Sub
        End If
        Me.DetailGrid.RowCount = Me.OptionGrid.RowCount
        Dim rCnt As Integer = 0
        Dim sPass As Boolean = False
        Dim sRead As String = ""
        Dim sGubun As Boolean
        For r_idx = 0 To Me.OptionGrid.RowCount - 1
            sRead = Me.OptionGrid.Rows(r_idx).Cells(0).Value.ToString
            sGubun = False

            If S_검색단어.Trim <> "" Then
                Call 단어검색시작하기_2025_07(sRead, S_검색단어, sGubun, S_입출)

                If sRead.IndexOf(S_검색단어) >= 0 Then
                    sGubun = True
                End If
            Else
                sGubun = True
            End If

            If sGubun = True Then
                Me.DetailGrid.Rows(rCnt).Cells(0).Value = Me.OptionGrid.Rows(r_idx).Cells(0).Value.ToString.Trim
                rCnt = rCnt + 1
            End If
        Next r_idx
        Me.DetailGrid.RowCount = rCnt
        Me.DetailGrid.ClearSelection()
    End Sub

    Private Sub SearchTextKeyDown(sender As Object, e As KeyEventArgs)

        ' Keys.ProcessKey arrives while an IME is composing, as with Korean input, so no search
        ' runs on a half-built syllable.
        If e.KeyCode = Keys.ProcessKey Then
            Exit Sub
        End If

        SearchKeyword = Me.GetSearchBox().Text
        ' An emptied box restores the unfiltered list by passing the empty keyword, which makes
        ' the copy routines take every row.
        If SearchKeyword = "" Then
            Me.GetSearchBox().Text = ""
            If CurrentGridMode = 공통_입금 Then
                If Me.GetMonthComboBox().Text = 공통_상점 Then
                    Call 원본상점_복사하기_2025(SearchKeyword, 공통_입금)
                ElseIf Me.GetMonthComboBox().Text = 공통_기사 Then
                    Call 원본기사_복사하기_2025(SearchKeyword, 공통_입금)
                End If
            Else
                If Me.CategoryBox.Text = 공통_상점 Then
                    Call 원본상점_복사하기_2025(SearchKeyword, 공통_출금)
                ElseIf Me.GetMonthComboBox().Text = 공통_기사 Then
                    Call 원본기사_복사하기_2025(SearchKeyword, 공통_출금)
                End If

            End If
            Exit Sub
        End If

        ' Only keywords with at least two non-space characters filter; a single character leaves
        ' the grid as it was.
        If SearchKeyword.Trim.Length > 1 Then
            If CurrentGridMode = 공통_입금 Then
                If Me.GetMonthComboBox().Text = 공통_상점 Then
                    Call 원본상점_복사하기_2025(SearchKeyword, 공통_입금)
                ElseIf Me.GetMonthComboBox().Text = 공통_기사 Then
                    Call 원본기사_복사하기_2025(SearchKeyword, 공통_입금)
                End If
            Else
                If Me.CategoryBox.Text = 공통_상점 Then
                    Call 원본상점_복사하기_2025(SearchKeyword, 공통_출금)
                ElseIf Me.GetMonthComboBox().Text = 공통_기사 Then
                    Call 원본기사_복사하기_2025(SearchKeyword, 공통_출금)
                End If

            End If

        End If
    End Sub

    Private Sub NoOpEventHandler(sender As Object, e As EventArgs)
    End Sub

    Private Sub NoOpCellEventHandler(sender As Object, e As DataGridViewCellEventArgs)
    End Sub
    ''' <summary>
    ''' Snapshots the fields filled by the capture routine into the Saved* fields, one by one, so
    ''' they keep these values when the current ones are overwritten.
    ''' </summary>
    Sub 선택항목을_TEXT를_변수로_BF_2025복사()

        SavedPrimaryStore = StagedPrimaryStore

        SavedPrimaryArticle = StagedPrimaryArticle

        SavedSecondaryStore = StagedSecondaryStore

        SavedSecondaryArticle = StagedSecondaryArticle

        SavedSelectedTypeLabel = SelectedTypeLabel

        SavedSelectedTypeText = SelectedTypeText

        SavedFirstDepositName = FirstDepositName

        SavedSecondDepositName = SecondDepositName

        SavedSelectedMonthText = SelectedMonthText

        SavedSelectedCodeText = SelectedCodeText

        SavedSelectedShopName = SelectedShopName

        SavedSelectedOptionText = SelectedOptionText

        SavedFirstOptionAmount = FirstOptionAmount

        SavedSecondOptionAmount = SecondOptionAmount

        SavedOptionOneText = OptionOneText

        SavedOptionTwoText = OptionTwoText

        SavedOptionThreeValue = OptionThreeValue

        SavedOptionFourValue = OptionFourValue

        SavedOptionFiveText = OptionFiveText

        SavedOptionSixValue = OptionSixValue

        SavedSelectedCodeText = SelectedCodeText

        SavedOptionSevenValue = OptionSevenValue

        SavedOptionEightText = OptionEightText

        SavedOptionFlagCode = OptionFlagCode

    End Sub
    Sub 선택항목을_TEXT를_변수로_2025()
        ' The primary and secondary staged pairs both receive the same branch and article values.
        StagedPrimaryStore = SelectedBranch
        StagedPrimaryArticle = SourceArticleText

        StagedSecondaryStore = SelectedBranch
        StagedSecondaryArticle = SourceArticleText

        SelectedTypeLabel = Me.GetMonthComboBox().Text
        SelectedTypeText = Me.GetTypeComboBox().Text
        ' The month combo label decides which deposit-name field gets the status label text. An
        ' unknown label shows an error and exits, so every field assigned after this point keeps
        ' its value from the previous run.
        Select Case SelectedTypeLabel
            Case "상점상호명"
                FirstDepositName = Me.GetStatusLabel().Text
                SecondDepositName = ""
            Case "입금기사명"
                FirstDepositName = ""
                SecondDepositName = Me.GetStatusLabel().Text
            Case "노조명"
                FirstDepositName = ""
                SecondDepositName = ""
            Case Else
                MsgBox("in 행설정에 문제가 발생 했습니다.", MsgBoxStyle.Critical)
                Exit Sub
        End Select

        SelectedMonthText = Me.GetCategoryComboBox().Text
        SelectedCodeText = Me.GetPaymentComboBox().Text



        SelectedShopName = Me.TypeBox.Text
        SelectedOptionText = Me.CategoryBox.Text
        ' Works the same way on the category box. For the listed payment-method constants, both
        ' amount fields are cleared.
        Select Case SelectedOptionText
            Case "선택화면"
                FirstOptionAmount = Me.GetTotalLabel2().Text
                SecondOptionAmount = ""
            Case "입금기사명"
                FirstOptionAmount = ""
                SecondOptionAmount = Me.GetTotalLabel2().Text
            Case 추가결제방식선택_월자동차감, 추가결제방식선택_월차감후미수금처리, 추가결제방식선택_월차감후진행, 추가결제방식선택_정산적용안함
                FirstOptionAmount = ""
                SecondOptionAmount = ""
            Case Else
                MsgBox("in2 행설정에 문제가 발생 했습니다.", MsgBoxStyle.Critical)
                Exit Sub
        End Select
        OptionOneText = Me.GetStartDateMaskBox().Text
        OptionTwoText = Me.GetEndDateMaskBox().Text
        OptionThreeValue = Me.GetDayCountInput().TextNoComma
        OptionFourValue = Me.GetLimitInput().TextNoComma
        OptionFiveText = CType(Me.GetAmountInput2(), TextBox).Text
        OptionSixValue = Me.LimitInput.TextNoComma
        SelectedCodeText = Me.GetPaymentComboBox().Text
        OptionSevenValue = Me.GetAmountInput().TextNoComma
        OptionEightText = Me.GetNameTextBox().Text
        ' The flag is inverted: a checked box stores "0" and an unchecked one stores "1".
        If Me.GetEnabledCheckBox().Checked = True Then
            OptionFlagCode = "0"
        Else
            OptionFlagCode = "1"
        End If

    End Sub

End Class
End Namespace
