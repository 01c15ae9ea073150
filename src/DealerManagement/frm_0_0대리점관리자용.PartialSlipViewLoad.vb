' Merges rows already loaded into the dealer grid into the slip grid in one pass, inserting or
' updating slip rows without reading the database row by row. Each source row is matched to a slip
' row by an id cell. Rows dated after the stored cutoff are inserted at the top when no slip row
' matches them. Older rows only refresh a slip row that matches. The fields _selectedDate and
' _cutoffDate carry the newest dates between calls, so each call treats only rows past the
' previous cutoff as new, and _currentRow counts insertions for the label.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set before a full reload is requested.
    ''' </summary>
    ''' <summary>
    ''' The latest read date seen so far.
    ''' </summary>
    ''' <summary>
    ''' The latest call time seen so far. It decides which rows count as new.
    ''' </summary>
    ''' <summary>
    ''' A running count of inserted slips.
    ''' </summary>

    Public Sub db자료_일부전표보기로옮기기20141118()
        '일부전표보기에서 db를 하나하나씩 읽어다가 전표에 옮기면 갱신할때마다 느려짐
        '전표보기로 한번에 옮길수있는 db자료를 읽어서 일부전표에 한방에 넣자.
        'data Grid로....

        Dim COM_DATE As Date
        ' Captured once so that every coloring call in this pass compares against the same moment.
        COM_DATE = ScriptTools.Helpers.FormatCurrentTimestamp()

        Dim i As Integer
        Dim i_row As Integer = 0
        ' Holds the index of the slip row found by the id search, and has meaning only when that
        ' search ends with IS_NEW_ROW set to False.
        Dim FOUND_ROW As Long
        Dim IS_INSERT As Boolean

        '(char로 변환후 비교해야 날자가 크다)
        '날짜가바꼈을때... 13일전표를 보다가 14전표를 보고싶을때....다시읽어오자!
        Dim COM_GLO_DATE As String
        ' This value is formatted once, before the loop. Raising _cutoffDate at the bottom of the
        ' loop therefore only changes which rows the next call treats as new, not this one. The
        ' comparison is between two strings, so it follows date order only while both format
        ' strings produce text of the same width, most significant part first.
        COM_GLO_DATE = Format(_cutoffDate, StringTable.StringTable.GetResourceString(732300))

        ' Holds the id of the current source row and is compared against the id cell of each slip
        ' row.
        Dim REMEMBER_ROW As Long
        REMEMBER_ROW = 0
        IS_INSERT = False
        Dim IS_RESET_READ As Boolean
        IS_RESET_READ = False
        ' Layout stays suspended for the whole merge. Every exit path must call ResumeLayout, and
        ' the early full-reload exit does so before it leaves.
        GetAccountGrid().SuspendLayout()

        ' Walks the source rows from last to first, and each new slip is inserted at index 0. The
        ' last source row is inserted first and pushed down by the earlier ones, so source rows A,
        ' B, C end up on top as A, B, C, in source order.
        For i = GetDealerGrid4().RowCount - 1 To 0 Step -1
            '날짜

            Dim DB_DATE As String
            DB_DATE = Format(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732350)).Value, StringTable.StringTable.GetResourceString(732362))
            Dim COM_U As String = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732412)).Value.ToString()
            Dim COM_READ As String = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732424)).Value.ToString()
            Dim DB_DATE_read As Date = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732438)).Value
            Dim COM_READ_YN As String = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732454)).Value.ToString().Trim

            REMEMBER_ROW = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732466)).Value 'int64...id

            Dim IS_NEW_ROW As Boolean
            Dim VALUE_INT As Long
            Dim j As Integer
            Dim VALUE_INT2 As Long
            Dim k As Integer
            Dim VALUE_INT3 As Long
            Dim n As Integer
            ' Stays -1 when no slip row receives this source row. That happens in the older-row
            ' branch when no id matches, and then the assignment after the branches is skipped.
            Dim TARGET_ROW As Long = -1

            ' A full reload happens only when all three hold: the two read columns differ, the
            ' row's read date is later than _selectedDate, and the trimmed flag equals the
            ' expected resource text. The check runs before _selectedDate is raised below, so it
            ' compares against the value left by earlier rows and earlier calls.
            If COM_U <> COM_READ Then '미상변경된것 발견
                If DB_DATE_read > _selectedDate And COM_READ_YN = StringTable.StringTable.GetResourceString(732478) Then '읽은게 지금전표보는 날짜보다 이후 자료이면 전체를 다시 읽는다
                    ' The flag is set and layout is resumed before the reload because Exit Sub
                    ' skips the ResumeLayout after the loop.
                    _isInitialDataLoaded = True
                    GetAccountGrid().ResumeLayout()
                    전표전체다시읽기()
                    Exit Sub
                End If
            End If

            '날짜 가크면 기록
            If DB_DATE_read > _selectedDate Then _selectedDate = DB_DATE_read

            '다음날짜 추측하기.... 날짜가 전표날짜뒤이면 새로운배정임으로 표시
            If DB_DATE > COM_GLO_DATE Then
                IS_NEW_ROW = True
                ' A linear search of the slip grid by id, so each new-dated source row costs one
                ' scan of all slip rows. With an empty slip grid the loop body never runs and the
                ' row counts as new.
                For i_row = 0 To GetAccountGrid().RowCount - 1
                    If GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(732484)).Value = REMEMBER_ROW Then
                        IS_NEW_ROW = False
                        FOUND_ROW = i_row
                        Exit For
                    End If
                Next

                If IS_NEW_ROW Then
                    ' Inserting at index 0 shifts every existing slip row down by one. Indices
                    ' found in earlier iterations are not reused, so the shift does not misdirect
                    ' later writes in this pass.
                    GetAccountGrid().Rows.Insert(0, 1)
                    TARGET_ROW = 0
                    IS_INSERT = True
                    ' Nothing here resets _currentRow, so the label shows the running total of
                    ' insertions across calls.
                    _currentRow = _currentRow + 1
                    GetEmptyLabel().Text = CStr(_currentRow)
                    ' Copies cells by position, up to the source grid's column count minus five.
                    ' The slip grid must have at least that many columns, in the same order, and
                    ' the last four source columns are left to the named assignments below. DBNull
                    ' becomes an empty string so the cell shows a blank.
                    For j = 0 To GetDealerGrid4().ColumnCount - 5
                        GetAccountGrid().Rows(0).Cells(j).Style.BackColor = Color.White
                        GetAccountGrid().Rows(0).Cells(j).Value = GetDealerGrid4().Rows(i).Cells(j).Value
                        If IsDBNull(GetAccountGrid().Rows(0).Cells(j).Value) Then GetAccountGrid().Rows(0).Cells(j).Value = ""
                    Next
                    ' When the checked source cell is Nothing, only the formatted value is
                    ' written. Otherwise the text of another cell is appended to it.
                    If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732498)).Value Is Nothing Then
                        GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732510)).Value = Format(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732528)).Value, StringTable.StringTable.GetResourceString(732540))
                    Else
                        GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732578)).Value = Format(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732596)).Value, StringTable.StringTable.GetResourceString(732608)) & GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732646)).Value.ToString()
                    End If
                    GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732658)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732684)).Value.ToString()
                    GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732708)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732728)).Value
                    ' A negative value is shown in red and any other value in black. The
                    ' comparison with zero works on the cell's object value through late binding.
                    If GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732746)).Value < 0 Then
                        GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732766)).Style.ForeColor = Color.Red
                    Else
                        GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732776)).Style.ForeColor = Color.Black
                    End If
                    GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732786)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732800)).Value
                    ' Int rounds toward negative infinity before the division by 10, which leaves
                    ' one decimal in units of a thousand. For example, 12345 gives Int(123.45) =
                    ' 123 and then 12.3, while -12345 gives Int(-123.45) = -124 and then -12.4.
                    VALUE_INT = Int(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732812)).Value / 100)
                    GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732824)).Value = VALUE_INT / 10
                    ' Compares the cell's text with a resource string. Text that sorts before it
                    ' clears the slip cell, and any other text is copied.
                    If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732838)).Value.ToString() < StringTable.StringTable.GetResourceString(732850) Then
                        GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732874)).Value = Nothing
                    Else
                        GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732888)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732902)).Value.ToString()
                    End If
                    ' Only a positive source value is copied, so zero or a negative value leaves
                    ' the new cell empty.
                    If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732914)).Value > 0 Then GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732928)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732950)).Value
                    ' Val parses the resource prefix joined to the cell's text. A zero or
                    ' unparsable result leaves the slip cell as it was.
                    If Val(StringTable.StringTable.GetResourceString(732964) & GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(732970)).Value) <> 0 Then GetAccountGrid().Rows(0).Cells(StringTable.StringTable.GetResourceString(732990)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733014)).Value
                    전표표시_선별색칠하기_2014_1128(0, COM_DATE)
                Else
                    ' i_row still holds the matching index because the search loop left through
                    ' Exit For. The coloring call at the end of this branch therefore targets the
                    ' same row as FOUND_ROW.
                    TARGET_ROW = FOUND_ROW
                    ' Copies two more positional columns than the insert path, up to the source
                    ' count minus three, so only the last two source columns are skipped.
                    For k = 0 To GetDealerGrid4().ColumnCount - 3
                        GetAccountGrid().Rows(FOUND_ROW).Cells(k).Value = GetDealerGrid4().Rows(i).Cells(k).Value
                        If IsDBNull(GetAccountGrid().Rows(FOUND_ROW).Cells(k).Value) Then GetAccountGrid().Rows(FOUND_ROW).Cells(k).Value = ""
                    Next
                    If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733034)).Value Is Nothing Then
                        GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733046)).Value = Format(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733064)).Value, StringTable.StringTable.GetResourceString(733076))
                    Else
                        GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733114)).Value = Format(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733132)).Value, StringTable.StringTable.GetResourceString(733144)) & GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733182)).Value.ToString()
                    End If
                    GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733194)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733220)).Value.ToString()
                    GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733244)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733264)).Value
                    If GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733282)).Value < 0 Then
                        GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733302)).Style.ForeColor = Color.Red
                    Else
                        GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733312)).Style.ForeColor = Color.Black
                    End If
                    ' Unlike the insert path, text that does not sort before the resource string
                    ' leaves the existing slip value as it is instead of copying it.
                    If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733322)).Value.ToString() < StringTable.StringTable.GetResourceString(733334) Then GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733358)).Value = Nothing
                    ' Uses the same floor-then-divide rounding as the insert path, so an existing
                    ' row shows the value in the same format as a new one.
                    VALUE_INT2 = Int(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733372)).Value / 100)
                    GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733384)).Value = VALUE_INT2 / 10
                    GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733398)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733412)).Value.ToString()
                    GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733424)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733440)).Value.ToString()
                    GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733452)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733474)).Value
                    If Val(StringTable.StringTable.GetResourceString(733488) & GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733494)).Value) <> 0 Then GetAccountGrid().Rows(FOUND_ROW).Cells(StringTable.StringTable.GetResourceString(733514)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733538)).Value
                    전표표시_선별색칠하기_2014_1128(i_row, COM_DATE)
                End If
            Else
                ' Rows dated at or before the cutoff are never inserted. They only refresh a slip
                ' row whose cell equals the source cell, and a row with no match changes nothing
                ' in this pass.
                For i_row = 0 To GetAccountGrid().RowCount - 1
                    If GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733558)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733572)).Value Then
                        ' This path copies every source column by position, so the slip grid needs
                        ' at least as many columns as the source grid.
                        For n = 0 To GetDealerGrid4().ColumnCount - 1
                            GetAccountGrid().Rows(i_row).Cells(n).Value = GetDealerGrid4().Rows(i).Cells(n).Value
                            If IsDBNull(GetAccountGrid().Rows(i_row).Cells(n).Value) Then GetAccountGrid().Rows(i_row).Cells(n).Value = ""
                        Next
                        ' Here text that does not sort before the resource string is copied as the
                        ' raw cell value, not as its text.
                        If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733584)).Value.ToString() < StringTable.StringTable.GetResourceString(733596) Then
                            GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733638)).Value = Nothing
                        Else
                            GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733652)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733666)).Value
                        End If
                        If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733678)).Value Is Nothing Then
                            GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733690)).Value = Format(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733708)).Value, StringTable.StringTable.GetResourceString(733720))
                        Else
                            GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733758)).Value = Format(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733776)).Value, StringTable.StringTable.GetResourceString(733788)) & GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733826)).Value.ToString()
                        End If
                        ' Uses the same rounding as the other branches: for example, 9999 gives
                        ' Int(99.99) = 99 and then 9.9.
                        VALUE_INT3 = Int(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733838)).Value / 100)
                        GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733850)).Value = VALUE_INT3 / 10
                        GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733864)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733890)).Value.ToString()
                        GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733914)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733934)).Value
                        If GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733952)).Value < 0 Then
                            GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733972)).Style.ForeColor = Color.Red
                        Else
                            GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(733982)).Style.ForeColor = Color.Black
                        End If
                        If Val(StringTable.StringTable.GetResourceString(733992) & GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(733998)).Value) <> 0 Then GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(734018)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734042)).Value
                        GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(734062)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734084)).Value
                        GetAccountGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(734098)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734114)).Value.ToString()
                        전표표시_선별색칠하기_2014_1128(i_row, COM_DATE)
                        ' Recorded before leaving the search so that the assignment after the
                        ' branches reaches this row.
                        TARGET_ROW = i_row
                        Exit For
                    End If
                Next
            End If

            ' The value goes to the slip row that was inserted or updated for this source row.
            If TARGET_ROW >= 0 Then GetAccountGrid().Rows(TARGET_ROW).Cells(StringTable.StringTable.GetResourceString(734126)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734148)).Value

            ' A second date cell can also raise _selectedDate. After the pass, _selectedDate holds
            ' the newest of both dates across all source rows and earlier calls.
            If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734166)).Value > _selectedDate Then _selectedDate = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734182)).Value

            '부른시간 가장큰것
            If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734198)).Value > _cutoffDate Then _cutoffDate = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734210)).Value
        Next i

        ' Pairs with the SuspendLayout before the loop on the path that finishes the loop
        ' normally.
        GetAccountGrid().ResumeLayout()

        ' An empty slip grid ends the method without rereading driver assignments. A non-empty
        ' grid always triggers the reread, even when this pass inserted or changed nothing.
        If GetAccountGrid().RowCount > 0 Then
        Else
            Exit Sub '0개이면...이미 전표보기는 설정후 다음실행..됨.. 20150409
        End If

        Call 기사배정읽어오기()
    End Sub
End Class
End Namespace
