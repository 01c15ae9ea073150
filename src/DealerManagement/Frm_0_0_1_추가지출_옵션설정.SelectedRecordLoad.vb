' Loads one row of the items grid into the form's editors and then fetches a related figure from
' the database. 선택된_자료읽기_2025_NEW copies the row's cells into text boxes, combo boxes, labels and
' check boxes, using resource-named columns. It sets _hasSelection and _isDirty only around the
' type, month and category assignments. It then calls 선택항목을_TEXT를_변수로_2025 and, when a code cell
' is filled, 해당미차감내용계산, which writes a queried value to the rate input.
Namespace ZENNENO
Partial Public Class Frm_0_0_1_추가지출_옵션설정
    Inherits Form

    ''' <summary>
    ''' Key of the row last loaded, converted with CLng, so its cell must hold numeric text.
    ''' </summary>
    Private _selectedId As Long

    ''' <summary>
    ''' i_re is a row index into the items grid. Each cell is read with .Value.ToString, so a DBNull
    ''' cell gives an empty string, but a cell whose Value is Nothing throws.
    ''' </summary>
    Public Sub 선택된_자료읽기_2025_NEW(i_re As Integer)

        _selectedId = CLng(GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249712)).Value)

        GetLimitInput().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249726)).Value.ToString
        GetAmountInput2().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249738)).Value.ToString

        ' Fix converts the text to a number and truncates toward zero, so "0.9" leaves the box
        ' unchecked and "1.5" checks it. Non-numeric text throws InvalidCastException.
        If Fix(GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249752)).Value.ToString) > 0 Then
            get_EnableCheckBox().Checked = True
        Else
            get_EnableCheckBox().Checked = False
        End If

        GetCategoryComboBox().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249766)).Value.ToString
        GetMonthComboBox().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249778)).Value.ToString

        ' Both flags are True only while the type, month, status, category, total and TypeBox
        ' texts below are assigned. Code run synchronously by those Text changes sees them set.
        _hasSelection = True
        _isDirty = True
        GetTypeComboBox().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249792)).Value.ToString

        ' The month text chooses which cell fills the status label. Text that matches no case
        ' leaves the label's previous value.
        Select Case GetMonthComboBox().Text
            Case StringTable.StringTable.GetResourceString(249808)
                GetStatusLabel().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249816)).Value.ToString
            Case StringTable.StringTable.GetResourceString(249830)
                GetStatusLabel().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249838)).Value.ToString
            Case StringTable.StringTable.GetResourceString(249852)
                GetStatusLabel().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249862)).Value.ToString
        End Select

        get_CategoryBox().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249878)).Value.ToString
        Select Case get_CategoryBox().Text
            Case StringTable.StringTable.GetResourceString(249892)
                GetTotalLabel2().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249900)).Value.ToString
            Case StringTable.StringTable.GetResourceString(249914)
                GetTotalLabel2().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249922)).Value.ToString
            Case StringTable.StringTable.GetResourceString(249936)
                Dim TXT As String
                TXT = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249946)).Value.ToString
                ' An empty tested cell selects one fallback column for the total label, otherwise
                ' another column is used.
                If TXT = "" Then
                    GetTotalLabel2().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249962)).Value.ToString
                Else
                    GetTotalLabel2().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(249974)).Value.ToString
                End If

            Case StringTable.StringTable.GetResourceString(249990)
                GetTotalLabel2().Text = SourceArticleText
            Case StringTable.StringTable.GetResourceString(249998)
                GetTotalLabel2().Text = App.DataAccess.ReportBuilder.Category
            Case StringTable.StringTable.GetResourceString(250006)
                GetTotalLabel2().Text = StringTable.StringTable.GetResourceString(250016)
        End Select

        get_TypeBox().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250024)).Value.ToString

        _hasSelection = False
        _isDirty = False

        GetStartDateMaskBox().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250040)).Value.ToString
        GetEndDateMaskBox().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250052)).Value.ToString
        GetPaymentComboBox().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250064)).Value.ToString
        GetNameTextBox().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250076)).Value.ToString

        GetDayCountInput().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250084)).Value.ToString
        get_LimitInput().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250096)).Value.ToString
        GetAmountInput().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250110)).Value.ToString
        get_TaxInput().Text = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250122)).Value.ToString

        ' The mapping is inverted: the box is unchecked only when the cell equals this resource
        ' string and checked for any other text, including empty.
        If GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250136)).Value.ToString = StringTable.StringTable.GetResourceString(250148) Then
            GetEnabledCheckBox().Checked = False
        Else
            GetEnabledCheckBox().Checked = True
        End If

        선택항목을_TEXT를_변수로_2025()

        ' The lookup runs only when this cell is non-empty, but the code it passes is read from a
        ' different column.
        If GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250154)).Value.ToString <> "" Then
            Dim str As String
            str = GetItemsGrid().Rows(i_re).Cells(StringTable.StringTable.GetResourceString(250170)).Value.ToString
            해당미차감내용계산(str)
        End If

    End Sub

    Public Sub 해당미차감내용계산(S_설정코드 As String)
        Dim INT As Integer
        Dim SQL_TXT As String
        SQL_TXT = ""
        SQL_TXT = StringTable.StringTable.GetResourceString(250186)
        SQL_TXT &= StringTable.StringTable.GetResourceString(250260)
        ' Single quotes are doubled so the code stays inside the SQL string literal, for example
        ' AB'C becomes AB''C.
        SQL_TXT = SQL_TXT & StringTable.StringTable.GetResourceString(250320) & Replace(S_설정코드, "'", "''") & StringTable.StringTable.GetResourceString(250390)
        ' Val reads the leading number of the result, so "12abc" gives 12 and non-numeric text
        ' gives 0. CInt then rounds half to even, so 12.5 becomes 12.
        INT = CInt(Val(DataAccess2.ServerRegistry.Server01.GetOneValue(SQL_TXT)))
        ' A zero result shows as a blank rate, so zero and no number look the same.
        If INT <> 0 Then
            get_RateInput().Text = INT
        Else
            get_RateInput().Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Shows the detail panel only when the category text equals this resource string and hides it
    ''' for any other text.
    ''' </summary>
    Private Sub ToggleVisibilityOnTextMatch(sender As Object, e As EventArgs)
        If GetCategoryComboBox().Text = StringTable.StringTable.GetResourceString(250398) Then
            GetDetailPanel2().Visible = True
        Else
            GetDetailPanel2().Visible = False
        End If
    End Sub

End Class
End Namespace
