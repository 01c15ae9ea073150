' Keeps the manager form's grids and statistics panel working. Header clicks sort DetailGrid or
' ItemGrid with the last row held out of the sort, and both grids share one `_sortDirection` flag.
' The GetAccountGrid column order is saved to a text file, ending with a 1000 marker, and is
' restored only when that marker reads back. `통계읽기` loads seven counts from the first row of a
' query into form fields, which `통계결과표시하기` later formats into labels, so the read must come first.
' Small handlers write log rows or open modal dialogs after setting a global mode.
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One of the terms summed into NinthLabel by `통계결과표시하기`.
    ''' </summary>
    Dim _extraStatisticB As Long

    Private Sub HandleActivated(sender As Object, e As EventArgs)
        ' The flag is set before `active호출` runs, on every activation.
        _isInitialized = True
        active호출()
    End Sub

    Private Sub OnDriverReceptionStatusClick(sender As Object, e As EventArgs)
        선택기사접수현황보기()
    End Sub

    Private Sub OnTimerTick2(sender As Object, e As EventArgs)
        ' Stopping and then starting again restarts the timer's interval countdown from this tick.
        SecondTimer.Stop()
        SecondTimer.Start()

    End Sub
    Private Sub OnOpenModeTwoClick(sender As Object, e As EventArgs)
        ' The mode is set before the modal dialog opens, so the dialog sees 2 here and 1 from
        ' `OnOpenModeOneClick`.
        GlobalState.g_기사콜관리모드 = 2
        My.Forms.frm_0_00기사콜.ShowDialog()
    End Sub
    Private Sub OnOpenModeOneClick(sender As Object, e As EventArgs)
        GlobalState.g_기사콜관리모드 = 1
        My.Forms.frm_0_00기사콜.ShowDialog()
    End Sub
    Private Sub OnArrivalTimeChangeClick(sender As Object, e As EventArgs)
        My.Forms.frm_도착시간변경.ShowDialog()

    End Sub
    Public Sub 센터관리사용중기록하기(PI_사용중내용 As Integer)
        ' Overwrites the shared `GlobalState.s_sql`. With `PI_사용중내용` = 1, the statement ends in
        ' ",1)".
        GlobalState.s_sql = "" : GlobalState.s_sql = "insert into FC_D_사용중LOG(대리점코드,님버,사용중) values('" & GlobalState.DatabaseName & "','" & GlobalState.CurrentUserCode & "'," & PI_사용중내용
        GlobalState.s_sql = GlobalState.s_sql & ")"
        ' A return of -1 from ExecuteSQL is treated as failure.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.s_sql) = -1 Then
            MsgBox("[사용중] 오류", MsgBoxStyle.Critical)
        End If
    End Sub
    Private Sub OnGridHeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim ii As Integer
        ii = e.ColumnIndex
        ' Grids with two rows or fewer are not sorted. Otherwise the last row is dropped, the rest
        ' are sorted, and an empty row is added back at the end.
        If Me.DetailGrid.RowCount > 2 Then
            Me.DetailGrid.RowCount = Me.DetailGrid.RowCount - 1
        Else
            Exit Sub
        End If
        ' `_sortDirection` is shared with ItemGrid, so the order alternates across clicks on
        ' either grid. With 1, this click sorts ascending and the next descending. With 0, every
        ' sort is descending.
        If _sortDirection > 0 Then
            Me.DetailGrid.Sort(Me.DetailGrid.Columns.Item(ii), System.ComponentModel.ListSortDirection.Ascending)
        Else
            Me.DetailGrid.Sort(Me.DetailGrid.Columns.Item(ii), System.ComponentModel.ListSortDirection.Descending)
        End If
        _sortDirection = _sortDirection * -1
        ' The row is restored before `기사통계합계표시` runs.
        Me.DetailGrid.RowCount = Me.DetailGrid.RowCount + 1
        기사통계합계표시()
    End Sub
    Private Sub OnSecondGridHeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim ii As Integer
        ii = e.ColumnIndex
        ' Same hold-out-last-row sort as DetailGrid, with no totals refresh afterwards.
        If Me.ItemGrid.RowCount > 2 Then
            Me.ItemGrid.RowCount = Me.ItemGrid.RowCount - 1
        Else
            Exit Sub
        End If
        If _sortDirection > 0 Then
            Me.ItemGrid.Sort(Me.ItemGrid.Columns.Item(ii), System.ComponentModel.ListSortDirection.Ascending)
        Else
            Me.ItemGrid.Sort(Me.ItemGrid.Columns.Item(ii), System.ComponentModel.ListSortDirection.Descending)
        End If
        _sortDirection = _sortDirection * -1
        Me.ItemGrid.RowCount = Me.ItemGrid.RowCount + 1
    End Sub

    Private Sub OnSecondGridCellClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        ' Header clicks (RowIndex -1) are ignored. Otherwise the clicked cell is made current
        ' before `상점내용보기` runs.
        If e.RowIndex < 0 Then Exit Sub
        ItemGrid.CurrentCell = ItemGrid.Rows(e.RowIndex).Cells.Item(e.ColumnIndex)
        상점내용보기()
    End Sub

    Public Sub 대리점잠금모드기록하기(I_기록내용 As Integer)
        ' Same insert pattern as `센터관리사용중기록하기`, with the value written to the 잠금 column.
        GlobalState.s_sql = "" : GlobalState.s_sql = "insert into FC_D_잠금LOG(대리점코드,님버,잠금) values('" & GlobalState.DatabaseName & "','" & GlobalState.CurrentUserCode & "'," & I_기록내용
        GlobalState.s_sql = GlobalState.s_sql & ")"
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.s_sql) = -1 Then
            MsgBox("LOGㄱㄱㄱ", MsgBoxStyle.Critical)
        End If
    End Sub

    Public Sub DB자료_BackGround_읽기20141120(ssql As String)
        ' Starts GetSaveWorker. RunWorkerAsync throws InvalidOperationException if the worker is
        ' still busy.
        Me.GetSaveWorker.RunWorkerAsync()
    End Sub
    Private Sub OnBackgroundProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)
    End Sub

    Public Sub 통계읽기(ssql As String)
        Dim DBCN As New SqlClient.SqlConnection
        Dim Dreader As SqlClient.SqlDataReader = Nothing
        Dim i_1, i_2, i_3, i_4, i_5, i_6, i_7 As Long

        i_1 = 0
        i_2 = 0
        i_3 = 0
        i_4 = 0
        i_5 = 0
        i_6 = 0
        i_7 = 0
        Try
            ' The connection and reader are filled by GetReader and must be released through
            ' CloseReader on both paths.
            ServerRegistry.Server01.GetReader(DBCN, ssql, Dreader)

            ' Only the first row is used. With no rows, all seven values stay 0.
            While Dreader.Read = True
                ' Concatenating with "" turns DBNull into "", and Val turns that into 0. Val also
                ' keeps only the leading number, so "12x" gives 12.
                i_1 = Val(CStr("") & Dreader.Item("회사건수"))
                i_2 = Val(CStr("") & Dreader.Item("회사처리건수"))
                i_3 = Val(CStr("") & Dreader.Item("회사취소건수"))
                i_4 = Val(CStr("") & Dreader.Item("회사퀵건수"))
                i_5 = Val(CStr("") & Dreader.Item("우리건수"))
                i_6 = Val(CStr("") & Dreader.Item("일비합"))
                i_7 = Val(CStr("") & Dreader.Item("우리처리건수"))
                Exit While

            End While
            ' The fields are assigned only after the read loop, so an exception while reading
            ' leaves the previous statistics in place.
            _firstStatistic = i_1
            _secondStatistic = i_2
            _thirdStatistic = i_3
            _fourthStatistic = i_4

            _fifthStatistic = i_5
            _sixthStatistic = i_6
            _seventhStatistic = i_7

            ServerRegistry.Server01.CloseReader(DBCN, Dreader)
        Catch ex As Exception
            ServerRegistry.Server01.CloseReader(DBCN, Dreader)
            Exit Sub
        End Try
    End Sub
    Public Sub 부분전표가들어왔을경우처리()
        전표가들어왔을경우_2023()
    End Sub

    Private Sub OnPlaceholderClickA(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnPlaceholderClickB(sender As Object, e As EventArgs)
    End Sub

    Public Sub 전표배정취소하기XX()
        Dim l_전표 As Long = 0
        ' Nothing is cancelled for a 전표 below 1.
        l_전표 = SummaryGrid3.CurrentRow.Cells.Item("전표").Value
        If l_전표 < 1 Then Exit Sub
        Dim i As Integer
        For i = 0 To GetAccountGrid.RowCount - 1
            ' Only the first GetAccountGrid row whose 전표번호 matches is made current and processed,
            ' then the loop ends.
            If GetAccountGrid.Rows(i).Cells.Item("전표번호").Value = l_전표 Then
                GetAccountGrid.CurrentCell = GetAccountGrid.Rows(i).Cells(0)
                선택전표내용접수내용자료전달하기20141112()
                전표배정취소저장하기(2)
                Exit For
            End If
        Next
    End Sub

    Private Sub OnAccountGridColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs)
        ' While `_columnOrderChanged` is False, display-index changes do not rewrite the file.
        If _columnOrderChanged = False Then Exit Sub
        컬럼순서저장하기()
    End Sub
    Public Sub 컬럼순서저장하기()
        ' Every error, including a failed FileOpen, is skipped and execution continues.
        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & DBN_콜직원_컬럼설정, OpenMode.Output)

        Dim i As Integer
        ' Writes a name and DisplayIndex pair per column. For 3 columns that is six values, then
        ' 1000. The arrays need ColumnCount + 1 slots.
        For i = 0 To Me.GetAccountGrid.ColumnCount - 1
            _columnNames(i) = Me.GetAccountGrid.Columns.Item(i).Name
            _columnDisplayIndexes(i) = Me.GetAccountGrid.Columns.Item(_columnNames(i)).DisplayIndex
            Write(1, _columnNames(i))
            Write(1, _columnDisplayIndexes(i))
        Next
        _columnDisplayIndexes(Me.GetAccountGrid.ColumnCount) = 1000
        Write(1, _columnDisplayIndexes(Me.GetAccountGrid.ColumnCount))
        FileClose(1)
    End Sub

    Public Sub 컬럼순서읽어오기()
        On Error Resume Next
        ' Errors such as a missing file are skipped. The marker check below then prevents any
        ' reordering.
        FileOpen(1, My.Application.Info.DirectoryPath & DBN_콜직원_컬럼설정, OpenMode.Input)

        Dim i As Integer
        For i = 0 To Me.GetAccountGrid.ColumnCount - 1
            Input(1, _columnNames(i))
            Input(1, _columnDisplayIndexes(i))
        Next
        ' A file written for a different column count reads misaligned, so this slot is usually
        ' not 1000.
        Input(1, _columnDisplayIndexes(Me.GetAccountGrid.ColumnCount))
        FileClose(1)
        If _columnDisplayIndexes(Me.GetAccountGrid.ColumnCount) <> 1000 Then Exit Sub

        ' Columns are found by the saved names, and their indexes are assigned one after another.
        ' Each assignment shifts the other columns, so the final order comes from this sequence.
        For i = 0 To Me.GetAccountGrid.ColumnCount - 1
            Me.GetAccountGrid.Columns.Item(_columnNames(i)).DisplayIndex = _columnDisplayIndexes(i)
        Next


    End Sub

    Public Sub 그리드기본설정20141118()
        ' `_gridDefaultsApplied` makes this run once. Every column is looked up by name, so each
        ' name must exist in the grid.
        If _gridDefaultsApplied = True Then Exit Sub
        Me.GetAccountGrid.Columns.Item("접수시간").DefaultCellStyle.Format = "t"
        ' "0000" pads numbers: 12 shows as "0012". "t" shows the short time, and "#,0" shows 12345
        ' as "12,345".
        Me.GetAccountGrid.Columns.Item("전표번호").DefaultCellStyle.Format = "0000"
        Me.GetAccountGrid.Columns.Item("접수전화").DefaultCellStyle.Format = "00000000"
        Me.GetAccountGrid.Columns.Item("모기사").DefaultCellStyle.Format = "00"
        Me.GetAccountGrid.Columns.Item("기사전화").DefaultCellStyle.Format = "00000000"
        Me.GetAccountGrid.Columns.Item("기사번호").DefaultCellStyle.Format = "00"

        Me.GetAccountGrid.Columns.Item("콜거리").DefaultCellStyle.Format = "0.00"

        Me.GetAccountGrid.Columns.Item("원가").Visible = False
        Me.GetAccountGrid.Columns.Item("청구상점코드").Visible = False
        Me.GetAccountGrid.Columns.Item("원전표").Visible = False
        Me.GetAccountGrid.Columns.Item("전전표").Visible = False
        Me.GetAccountGrid.Columns.Item("부가세").Visible = False
        Me.GetAccountGrid.Columns.Item("월별청구").Visible = False
        Me.GetAccountGrid.Columns.Item("월청구일").Visible = False
        Me.GetAccountGrid.Columns.Item("월말정산일").Visible = False
        Me.GetAccountGrid.Columns.Item("월청구금액").Visible = False
        Me.GetAccountGrid.Columns.Item("콜의뢰").Visible = False
        Me.GetAccountGrid.Columns.Item("사내대리점").Visible = False
        Me.GetAccountGrid.Columns.Item("C1_접수시간").Visible = False
        Me.GetAccountGrid.Columns.Item("배달위치그림").Visible = False
        Me.GetAccountGrid.Columns.Item("제외전액").Visible = False
        Me.GetAccountGrid.Columns.Item("물건종류").Visible = False
        Me.GetAccountGrid.Columns.Item("핸드번호").Visible = False
        Me.GetAccountGrid.Columns.Item("도착예정시간").Visible = False
        Me.GetAccountGrid.Columns.Item("배차예정시간").Visible = False
        Me.GetAccountGrid.Columns.Item("접수일시").DefaultCellStyle.Format = "dd HH:mm:ss"

        Me.GetAccountGrid.Columns.Item("배달완료시간").DefaultCellStyle.Format = "dd HH:mm:ss"

        Me.GetAccountGrid.Columns.Item("해지여부").Visible = False

        Me.GetAccountGrid.Columns.Item("담당자1").Visible = False

        Me.GetAccountGrid.Columns.Item("콜수수료").DefaultCellStyle.Format = "#,0"
        Me.GetAccountGrid.Columns.Item("배달료정산").DefaultCellStyle.Format = "#,0"


        _gridDefaultsApplied = True
    End Sub


    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs)
        ' Errors are ignored, so the shutdown flag is set even if closing the secondary form
        ' fails.
        On Error Resume Next
        GlobalState.IsShuttingDown = True
        GlobalState.DealerAdminFormSecondary.Close()
    End Sub

    Private Sub OnDeliveryFeeChanged(sender As Object, e As EventArgs)
        배달요금추가변경()
    End Sub

    Public Sub 통계결과표시하기()
        Me.GetAmountLabel5.Text = "회사"
        ' "#,###,##0" shows 1234567 as "1,234,567" and 0 as "0". The shown value is kept in
        ' `_cachedFirstStatistic`.
        Me.GetHeaderLabel.Text = Format(_firstStatistic, "#,###,##0")
        _cachedFirstStatistic = _firstStatistic
        Me.GetFooterLabel2.Text = Format(_secondStatistic, "#,###,##0")
        Me.GetAmountLabel.Text = Format(_thirdStatistic, "#,###,##0")
        Me.GetValueLabel3.Text = Format(_fourthStatistic, "#,###,##0")
        ' Four fields are summed, then `_deductedStatistic` is subtracted.
        Me.NinthLabel.Text = Format(_extraStatisticB + _callId + _extraStatisticC + _extraStatisticA - _deductedStatistic, "#,###,##0")
        Me.GetStatusLabel5.Text = Format(_fifthStatistic, "#,###,##0")
        Me.GetNoteLabel.Text = Format(_sixthStatistic, "#,###,##0")
        Me.GetCaptionLabel2.Text = Format(_seventhStatistic, "#,###,##0")
        ' Total of the first four statistics: 10, 7, 2 and 1 display as "20".
        Me.GetSubtitleLabel.Text = Format(_fourthStatistic + _secondStatistic + _thirdStatistic + _firstStatistic, "#,###,##0")
        Me.GetAmountLabel5.Text = "회사"
    End Sub
End Class
End Namespace
