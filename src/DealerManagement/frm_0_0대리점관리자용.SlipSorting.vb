' Sorts the account grid on this form and restores the row selection after each sort. The
' header-click handler works out which column and direction a click stands for and stores them in
' shared fields (_sortColumnName, _sortAscending, _hasPromotion); it sorts straight away only for
' a few special columns. 전표_변경_정렬하기20200824 later reads _sortColumnName to apply the sort again.
' It then reselects rows using _keyColumnIndexes or ExpectedReceiptNo.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form


    ''' <summary>
    ''' Marks the column order as changed, then maps the clicked header name. One header name is
    ''' redirected to a different column name before the groups below are checked.
    ''' </summary>
    Private Sub OnColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        _columnOrderChanged = True
        Select Case GetAccountGrid().Columns(e.ColumnIndex).Name
            Case StringTable.StringTable.GetResourceString(731976)
                _currentSortColumn = StringTable.StringTable.GetResourceString(731994)
            Case Else
                _currentSortColumn = GetAccountGrid().Columns(e.ColumnIndex).Name
        End Select

        Select Case _currentSortColumn
            ' Each of these three groups sorts at once and exits, so _sortAscending gets a fixed
            ' value here instead of being toggled.
            Case StringTable.StringTable.GetResourceString(732012), StringTable.StringTable.GetResourceString(732026), StringTable.StringTable.GetResourceString(732040)
                '헤더 순서대로 정렬전환
                GetAccountGrid().Columns(StringTable.StringTable.GetResourceString(732054)).SortMode = DataGridViewColumnSortMode.Programmatic
                _sortColumnName = StringTable.StringTable.GetResourceString(732068)
                _hasPromotion = False
                _sortAscending = False
                GetAccountGrid().Sort(GetAccountGrid().Columns(_sortColumnName), System.ComponentModel.ListSortDirection.Descending)
                Exit Sub
        End Select
        Select Case _currentSortColumn
            Case StringTable.StringTable.GetResourceString(732082)
                _sortColumnName = StringTable.StringTable.GetResourceString(732096)
                _hasPromotion = True
                _sortAscending = True
                GetAccountGrid().Sort(GetAccountGrid().Columns(_sortColumnName), System.ComponentModel.ListSortDirection.Ascending)
                Exit Sub
        End Select
        Select Case _currentSortColumn
            Case StringTable.StringTable.GetResourceString(732110), StringTable.StringTable.GetResourceString(732128)
                _sortColumnName = StringTable.StringTable.GetResourceString(732138)
                _hasPromotion = True
                _sortAscending = True
                GetAccountGrid().Sort(GetAccountGrid().Columns(_sortColumnName), System.ComponentModel.ListSortDirection.Descending)
                Exit Sub
        End Select

        ' Any other column is only recorded and its direction flipped: False becomes True and True
        ' becomes False. No Sort call is made on this path.
        _sortColumnName = _currentSortColumn
        If _sortAscending = False Then
            _sortAscending = True
        Else
            _sortAscending = False
        End If
    End Sub

    Public Sub 전표_변경_정렬하기20200824()
        ' An empty name, or one particular stored name, falls back to a default column, so the
        ' sort has a target even before any header click.
        If _sortColumnName = "" Or _sortColumnName = StringTable.StringTable.GetResourceString(732156) Then
            _sortColumnName = StringTable.StringTable.GetResourceString(732166)
        End If

        Select Case _sortColumnName
            Case StringTable.StringTable.GetResourceString(732184)
                GetAccountGrid().Columns(StringTable.StringTable.GetResourceString(732198)).SortMode = DataGridViewColumnSortMode.Programmatic
                GetAccountGrid().Sort(GetAccountGrid().Columns(_sortColumnName), System.ComponentModel.ListSortDirection.Descending)
            Case StringTable.StringTable.GetResourceString(732212)
                GetAccountGrid().Sort(GetAccountGrid().Columns(_sortColumnName), System.ComponentModel.ListSortDirection.Ascending)
            Case StringTable.StringTable.GetResourceString(732226), StringTable.StringTable.GetResourceString(732244)
                GetAccountGrid().Sort(GetAccountGrid().Columns(StringTable.StringTable.GetResourceString(732254)), System.ComponentModel.ListSortDirection.Descending)
            Case ""
                Exit Sub
            Case Else
                ' Keeps the grid's current direction. Descending stays Descending, while Ascending
                ' or no sort order gives Ascending.
                If GetAccountGrid().SortOrder = SortOrder.Descending Then
                    GetAccountGrid().Sort(GetAccountGrid().Columns(_sortColumnName), System.ComponentModel.ListSortDirection.Descending)
                Else
                    GetAccountGrid().Sort(GetAccountGrid().Columns(_sortColumnName), System.ComponentModel.ListSortDirection.Ascending)
                End If

        End Select

        ' Sorting moves rows, so the selection is cleared and then rebuilt from stored keys
        ' instead of from old row positions.
        GetAccountGrid().ClearSelection()
        ' Element 0 of _keyColumnIndexes sets the bound of the inner loop. For example, a value of
        ' 3 compares elements 0 to 2 against each row's key cell. Rows are read up to _rowCount -
        ' 1, so _rowCount must not exceed the grid's row count.
        If _hasMultipleSelection = True And _keyColumnIndexes(0) > 0 Then

            For i As Long = 0 To _rowCount - 1
                For y As Integer = 0 To _keyColumnIndexes(0) - 1
                    ' A match also needs _includeHidden to be False. When it is True, no row is
                    ' reselected after the ClearSelection above.
                    If _keyColumnIndexes(y) = GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(732272)).Value And _includeHidden = False Then
                        GetAccountGrid().Rows(i).Selected = True
                        Exit For
                    End If
                Next
            Next
        Else
            For i As Long = 0 To _rowCount - 1
                ' Only the first row matching ExpectedReceiptNo is selected. Its index is kept in
                ' _selectedRowIndex4 and _hasHighlightedRow is set.
                If ExpectedReceiptNo = GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(732286)).Value And _includeHidden = False Then
                    _selectedRowIndex4 = i
                    _hasHighlightedRow = True
                    GetAccountGrid().ClearSelection()
                    GetAccountGrid().Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub

End Class

End Namespace
