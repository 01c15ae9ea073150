' Moves the loaded slip rows from the dealer grid into the account grid, then links slips whose
' sort keys match so they share one slip number, and supplies a custom row comparison for grid
' sorting. Option Strict Off is what lets the code compare, divide and assign cell values typed
' Object without explicit conversions. The grouping pass works on whatever the account grid
' currently holds, using MainGrid as a scratch list: it collects qualifying rows with their
' original indexes, sorts them, then writes slip numbers back through those indexes. The comparer
' reads the form fields _sortColumnName and _sortAscending, and it rewrites _sortColumnName when
' it defaults or renames it.
Option Strict Off
Option Explicit On

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of source rows the copy method walks. Rows 0 to _rowCount-1 are indexed directly in
    ''' both grids, so it must not exceed either grid's row count.
    ''' </summary>
    Dim _rowCount As Int64 '숫자 변경

    ''' <summary>
    ''' Copies each of the first _rowCount dealer-grid rows into the same row index of the account
    ''' grid, first by column position and then through named cells with per-field conversions. It
    ''' also raises _selectedDate and _cutoffDate to the largest values seen, so they end as running
    ''' maxima over the copied rows plus their starting values; they are not reset here.
    ''' </summary>
    Public Sub DB자료_전체전표보기로옮기기20141118()

        Dim i As Integer
        Dim intk As Integer
        Dim datecount1 As Int64

        For i = 0 To CInt(_rowCount - 1)
            ' Copies by position from column 0 up to ColumnCount-5, so the last four source
            ' columns are left out; for example, with 40 columns, indexes 0 to 35 are copied. A
            ' DBNull is replaced by an empty string in the target.
            For intk = 0 To CInt(GetDealerGrid4().ColumnCount - 5)
                GetAccountGrid().Rows.Item(i).Cells(intk).Value = GetDealerGrid4().Rows(i).Cells(intk).Value
                If IsDBNull(GetAccountGrid().Rows(i).Cells(intk).Value) Then
                    GetAccountGrid().Rows(i).Cells(intk).Value = ""
                End If
            Next

            ' A failure in either of these two copies is swallowed, leaving whatever the
            ' positional copy already put in those cells.
            Try
                GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734222)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734248)).Value.ToString
                GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734272)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734292)).Value
            Catch ex As Exception
            End Try
            ' When the text of source column 30 contains the marker string, a suffix is appended
            ' to target column 9, which already holds the positional copy.
            If GetDealerGrid4().Rows(i).Cells(30).Value.ToString.IndexOf(StringTable.StringTable.GetResourceString(734310)) >= 0 Then
                GetAccountGrid().Rows(i).Cells(9).Value = GetAccountGrid().Rows(i).Cells(9).Value.ToString + StringTable.StringTable.GetResourceString(734318)
            End If
            GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734362)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734376)).Value

            ' Drops the last two digits and stores a tenth of the rest. For example, a source
            ' value of 12345 gives Int(123.45) = 123, which is stored as 12.3.
            datecount1 = Int(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734388)).Value / 100)
            GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734400)).Value = datecount1 / 10
            Try
                ' This is a text comparison, not a numeric one. Or evaluates both sides, so
                ' ToString runs even on a DBNull. The target is cleared if the value is DBNull or
                ' sorts below the threshold string, and also on any exception through the Catch.
                If (IsDBNull(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734414)).Value) Or (GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734426)).Value.ToString < StringTable.StringTable.GetResourceString(734438))) Then
                    GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734462)).Value = Nothing
                Else
                    GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734476)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734490)).Value
                End If
            Catch ex As Exception
                ' The message is kept only in a local; the visible effect is clearing the target
                ' cell.
                Dim str스캔5 As String
                str스캔5 = ex.Message
                GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734462)).Value = Nothing
            End Try

            ' This is a late-bound comparison. _selectedDate can only increase here, so it ends as
            ' the maximum of its starting value and every row's value.
            If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734502)).Value > _selectedDate Then
                _selectedDate = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734518)).Value
            End If

            ' Same running-maximum rule for _cutoffDate, using its own source column.
            If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734534)).Value > _cutoffDate Then
                _cutoffDate = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734546)).Value
            End If
            GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734558)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734580)).Value
            GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734598)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734620)).Value
            GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734634)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734650)).Value
            GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734662)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734684)).Value
            GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734702)).Value = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734726)).Value

            '주문한품목이 배차처리 안된것 3달간 주문넣어놨는데 배차처리가 안되어있다. 눈에서 안지워지게
            '하기 위해                             '주문가 처리안됨 OOOOO
            If AppGlobals.GlobalState.OrderCheckMode = 1 And ((GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734746)).Value.ToString.IndexOf(StringTable.StringTable.GetResourceString(734764)) >= 0) Or (GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734772)).Value.ToString.IndexOf(StringTable.StringTable.GetResourceString(734790)) >= 0)) Then
                ' Reached only when OrderCheckMode is 1 and either of two source cells contains
                ' its marker. DateDiff counts the interval named by the resource string from the
                ' row's date to Now. A count above 10800 of those units marks the target cell with
                ' a fixed text; otherwise the cell keeps its copied value.
                Dim date1 As Date
                Dim int1 As Integer
                date1 = GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734798)).Value
                int1 = DateDiff(StringTable.StringTable.GetResourceString(734810), date1, Now)
                If int1 > 10800 Then
                    GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734816)).Value = StringTable.StringTable.GetResourceString(734828)
                End If
            End If

            ' Is Nothing tests for a missing value, not DBNull. A DBNull cell therefore takes the
            ' Else branch, where its ToString adds an empty suffix.
            If GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734874)).Value Is Nothing Then          '삭제된만 처리되었음 OOOOO
                GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734886)).Value = Format(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734904)).Value, StringTable.StringTable.GetResourceString(734916))

            Else
                GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(734954)).Value = Format(GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(734972)).Value, StringTable.StringTable.GetResourceString(734984)) + GetDealerGrid4().Rows(i).Cells(StringTable.StringTable.GetResourceString(735022)).Value.ToString
            End If
        Next
    End Sub

    '묶음콜로 묶을때는 보이는 검색 grid로 해야한다. 그리드 전표자료 보이게 해야한다. gird1 보여야 한다.
    '자동차량 배차기능 추가하면 맨위로 가게된다. 2015년1월15일
    Public Sub 전표_묶음콜_같이묶어놓기20241030()

        ' Links slips for shared dispatch. Rows whose checked cell holds exactly seven characters
        ' are copied into MainGrid with their original row index and two composite keys. MainGrid
        ' is then sorted by one column, and each run of matching adjacent keys gets the slip
        ' number of the run's first row written back to the account grid.
        Dim i As Integer
        Dim int1 As Integer, int2 As Integer
        Dim str이전출발주소 As String, str이전도착주소 As String
        Dim str전표번호 As String
        Dim col이전정렬기준 As DataGridViewColumn

        '2024년10월30일 묶음콜 묶음콜 부분 처리 //////////////////////////////////////////////////////////////////////////////////////////
        If GetAccountGrid().RowCount < 0 Then Exit Sub

        ' MainGrid is first sized to the full row count so any source row can be written. After
        ' the loop it is shrunk to the number of rows actually collected.
        MainGrid().RowCount = GetAccountGrid().RowCount

        Dim int묶음콜행 As Integer
        int묶음콜행 = 0
        For i = 0 To GetAccountGrid().RowCount - 1
            ' int묶음콜행 is the next free MainGrid row, so collected rows are packed from index 0
            ' with no gaps.
            If GetAccountGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735034)).Value.ToString.Length = 7 Then
                '그냥 빈공간으로 되어 있는걸 처리하면 않될까? 앞에서 생성하지 말고
                MainGrid().Rows.Item(int묶음콜행).Cells(StringTable.StringTable.GetResourceString(735050)).Value = i '순서 유지
                MainGrid().Rows.Item(int묶음콜행).Cells(StringTable.StringTable.GetResourceString(735060)).Value = GetAccountGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735074)).Value.ToString
                MainGrid().Rows.Item(int묶음콜행).Cells(StringTable.StringTable.GetResourceString(735088)).Value = GetAccountGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735102)).Value.ToString '넘버순
                ' The start key is one cell's text followed by a value in a fixed format; the end
                ' key in the next assignment puts the formatted value first. Both keys are built
                ' before sorting so an ascending sort on the chosen column brings equal keys next
                ' to each other.
                MainGrid().Rows.Item(int묶음콜행).Cells(StringTable.StringTable.GetResourceString(735118)).Value =
                    GetAccountGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735132)).Value.ToString + Format(GetAccountGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735148)).Value, StringTable.StringTable.GetResourceString(735162)) '출발주소 정렬
                MainGrid().Rows.Item(int묶음콜행).Cells(StringTable.StringTable.GetResourceString(735200)).Value =
                    Format(GetAccountGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735214)).Value, StringTable.StringTable.GetResourceString(735228)) + GetAccountGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735266)).Value.ToString '도착주소 정렬
                int묶음콜행 = int묶음콜행 + 1
            End If
        Next
        '묶음콜 배차해야 되는 자료는 int묶음콜행 개수 확인해야 한다.
        MainGrid().RowCount = int묶음콜행
        ' With nothing collected there is nothing to group, and MainGrid stays empty.
        If int묶음콜행 <= 0 Then Exit Sub

        col이전정렬기준 = MainGrid().Columns.Item(StringTable.StringTable.GetResourceString(735282))
        ' Sorting reorders only MainGrid. The original account-grid index stored in each row is
        ' how the write-back finds its source row.
        MainGrid().Sort(col이전정렬기준, System.ComponentModel.ListSortDirection.Ascending)

        ' A row whose trimmed key is empty never matches, so it keeps its own slip number.
        str이전출발주소 = "" : str이전도착주소 = "" : str전표번호 = ""
        For i = 0 To MainGrid().RowCount - 1
            ' Example: sorted keys A, A, B. Row 0 starts a run and keeps its own slip S0. Row 1
            ' matches A, so the account row at its stored index gets S0. Row 2 differs, starts a
            ' new run and keeps its own number. Only adjacent rows are compared, so the grouping
            ' depends on the sort above.
            If str이전출발주소 <> "" AndAlso str이전출발주소 = MainGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735296)).Value.ToString.Trim Then  '이전행과 같다.
                ' The stored index is converted here by late binding, while the Else branch parses
                ' it with Val; both give the account-grid row to overwrite.
                int1 = MainGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735310)).Value '행번호 원래것
                GetAccountGrid().Rows.Item(int1).Cells(StringTable.StringTable.GetResourceString(735320)).Value = str전표번호 '원래것
            Else  '이전행과 다르다.
                str이전출발주소 = MainGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735338)).Value.ToString.Trim
                str이전도착주소 = MainGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735352)).Value.ToString

                int2 = Val(MainGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735366)).Value.ToString)  '행번호 원래것
                str전표번호 = MainGrid().Rows.Item(i).Cells(StringTable.StringTable.GetResourceString(735376)).Value.ToString
                ' The first row of a run gets its own slip number back, so its value is unchanged.
                GetAccountGrid().Rows.Item(int2).Cells(StringTable.StringTable.GetResourceString(735390)).Value = str전표번호 '원래것
            End If
        Next

    End Sub


    ''' <summary>
    ''' Orders two rows for a grid sort by reading the account grid at e.RowIndex1 and e.RowIndex2;
    ''' each branch compares one column and breaks ties with fixed further columns. Setting
    ''' e.Handled makes the grid use e.SortResult, while the early exits that leave it unset fall
    ''' back to the grid's own comparison.
    ''' </summary>
    Private Sub GridSortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs)
        ' Any failing statement is skipped; if one failed, the handler exits before
        ' e.Handled = True so the grid uses its default comparison.
        On Error Resume Next

        ' An empty name is replaced by a default and stored in the field, so later calls see the
        ' default too. If the default is also empty, the comparison is marked handled without any
        ' result being set.
        If _sortColumnName = "" Then _sortColumnName = StringTable.StringTable.GetResourceString(735408)
        If _sortColumnName = "" Then e.Handled = True : Exit Sub

        '전화번호 문제이다. 
        '앞3자리 문제 그런데 DB는 숫자로 되어 있다. 그리드로 오면 문자로 바뀌어 있다.
        '숫자로 만들어보자 그리드 내부에서 처리하려고 하니 바로 않나온다. 고쳐지지 않는다. 원인부터 찾아내자
        '출발지(출발지지명)을 정렬할 경우 숫자 먼저 오는것이 아니라 그냥 문자 임의 처리되어 나타난다. 
        '숫자로 조정하는 방법은 바로 않통해 고객DB로 변환하여 숫자에 관한 정보가 문자로 필요하므로 바로 보일수 있도록 한다

        Dim str앞자리 As String, str뒷자리 As String


        ' The rename is written back to _sortColumnName, so it persists beyond this one
        ' comparison.
        If _sortColumnName = StringTable.StringTable.GetResourceString(735422) Then
            _sortColumnName = StringTable.StringTable.GetResourceString(735432)
        End If
        ' For these two columns the handler exits without Handled, so the grid's default
        ' comparison applies.
        If _sortColumnName = StringTable.StringTable.GetResourceString(735450) Or _sortColumnName = StringTable.StringTable.GetResourceString(735460) Then   '출발지전화 , 도착지전화
            Exit Sub
        End If


        Select Case _sortColumnName
            Case StringTable.StringTable.GetResourceString(735478)        '전표번호(배차코드)

                ' Both values go through the same format pattern before an ordinary string
                ' comparison. Ties go to a second column ascending, then a third column with the
                ' row arguments swapped, which reverses its order. _sortAscending is not read in
                ' this branch.
                str앞자리 = Format(GetAccountGrid().Rows(e.RowIndex1).Cells(_sortColumnName).Value, StringTable.StringTable.GetResourceString(735492))
                str뒷자리 = Format(GetAccountGrid().Rows(e.RowIndex2).Cells(_sortColumnName).Value, StringTable.StringTable.GetResourceString(735542))
                e.SortResult = String.Compare(str앞자리, str뒷자리)
                If e.SortResult = 0 Then
                    e.SortResult = String.Compare(GetAccountGrid().Rows(e.RowIndex1).Cells(StringTable.StringTable.GetResourceString(735592)).Value.ToString, GetAccountGrid().Rows(e.RowIndex2).Cells(StringTable.StringTable.GetResourceString(735606)).Value.ToString)
                    If e.SortResult = 0 Then
                        e.SortResult = String.Compare(GetAccountGrid().Rows(e.RowIndex2).Cells(StringTable.StringTable.GetResourceString(735620)).Value.ToString, GetAccountGrid().Rows(e.RowIndex1).Cells(StringTable.StringTable.GetResourceString(735634)).Value.ToString)
                    End If
                End If


            Case StringTable.StringTable.GetResourceString(735648)   '출발지(출발지지명)

                ' Ties fall to a second column, compared from the raw Values converted to String
                ' by late binding, then to a third column. All three compare ascending regardless
                ' of _sortAscending.
                e.SortResult = String.Compare(GetAccountGrid().Rows(e.RowIndex1).Cells(StringTable.StringTable.GetResourceString(735662)).Value.ToString, GetAccountGrid().Rows(e.RowIndex2).Cells(StringTable.StringTable.GetResourceString(735676)).Value.ToString)
                If e.SortResult = 0 Then
                    e.SortResult = String.Compare(GetAccountGrid().Rows(e.RowIndex1).Cells(StringTable.StringTable.GetResourceString(735690)).Value, GetAccountGrid().Rows(e.RowIndex2).Cells(StringTable.StringTable.GetResourceString(735704)).Value)
                    If e.SortResult = 0 Then
                        e.SortResult = String.Compare(GetAccountGrid().Rows(e.RowIndex1).Cells(StringTable.StringTable.GetResourceString(735718)).Value.ToString, GetAccountGrid().Rows(e.RowIndex2).Cells(StringTable.StringTable.GetResourceString(735732)).Value.ToString)
                    End If
                Else

                End If

            ' Reached when the rename above yields an empty name; the handler exits without
            ' Handled.
            Case "" '저장된것 중에서 빈칸으로 되어 있다면 어쩔수 없이 종료
                Exit Sub
            Case Else
                ' Only this branch honours _sortAscending, by swapping which row is the first
                ' argument. The two tie-break columns stay ascending either way.
                If _sortAscending = True Then
                    e.SortResult = String.Compare(GetAccountGrid().Rows(e.RowIndex1).Cells(_sortColumnName).Value.ToString, GetAccountGrid().Rows(e.RowIndex2).Cells(_sortColumnName).Value.ToString)
                Else
                    e.SortResult = String.Compare(GetAccountGrid().Rows(e.RowIndex2).Cells(_sortColumnName).Value.ToString, GetAccountGrid().Rows(e.RowIndex1).Cells(_sortColumnName).Value.ToString)
                End If

                If e.SortResult = 0 Then
                    e.SortResult = String.Compare(GetAccountGrid().Rows(e.RowIndex1).Cells(StringTable.StringTable.GetResourceString(735746)).Value.ToString, GetAccountGrid().Rows(e.RowIndex2).Cells(StringTable.StringTable.GetResourceString(735760)).Value.ToString)
                    If e.SortResult = 0 Then
                        e.SortResult = String.Compare(GetAccountGrid().Rows(e.RowIndex1).Cells(StringTable.StringTable.GetResourceString(735774)).Value.ToString, GetAccountGrid().Rows(e.RowIndex2).Cells(StringTable.StringTable.GetResourceString(735788)).Value.ToString)
                    End If
                End If

        End Select

        ' Runs for every compared pair, and before the error check.
        GetAccountGrid().ClearSelection()   '칼라 표시
        If Err.Number <> 0 Then Exit Sub
        e.Handled = True
    End Sub

End Class
End Namespace
