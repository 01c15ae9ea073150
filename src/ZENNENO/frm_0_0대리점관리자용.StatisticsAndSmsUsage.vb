Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Dim _statisticsTable As DataTable
    Dim _statisticsAdapter As SqlClient.SqlDataAdapter
    Dim _matchedRowCount As Long

    Sub 통계보기(ssql1 As String)
        On Error Resume Next


        Dim bg, ed As Date
        Dim i As Integer

        On Error Resume Next
        bg = FirstMaskedTextBox().Text
        ed = SecondMaskedTextBox().Text
        Dim s월시작 As String = bg
        Dim s월종료 As String = bg

        App.Configuration.RecordLoader.BuildSuffixedPair(bg, ed, s월시작, s월종료)


        Dim s통계시작 As String = "01"
        Dim s통계종료 As String = "15"

        Dim intState As Integer


        s월종료 = DateAdd(DateInterval.Day, 1, CDate(SecondMaskedTextBox().Text)) & "24:00"
        AppGlobals.GlobalState.SqlQuery = "SELECT allsale.suser , allsale.state, users.sgup1, " & _
             "sum(hold) as hold, " & _
             "sum(substitute) as substitute, " & _
             "sum(lost) as lost " & _
             " FROM (SELECT susercode AS suser, " & _
             "state, holds AS hold, substitutes AS substitute," & _
             " losts AS lost" & _
             " FROM sugumtemp "
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & _
             " WHERE writedate >= '" & s월시작 & " '" & _
             " AND writedate <= '" & s월종료 & "' "
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & ssql1

        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & "  UNION ALL " & _
                " SELECT susercode AS suser, " & _
                "state, holds AS hold, substitutes AS substitute," & _
                " losts AS lost" & _
                " FROM sugumtemp1 "
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & _
                " WHERE writedate >= '" & s통계시작 & " '" & _
                " AND writedate <= '" & s통계종료 & "' "
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & ssql1
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & ") allsale , users" & _
             " WHERE allsale.suser = users.susercode" & _
             " GROUP BY suser, state , sgup1"
        _statCounter1 = 0
        _statCounter2 = 0
        _statCounter3 = 0
        _statCounter4 = 0
        _statCounter5 = 0
        통계읽기(AppGlobals.GlobalState.SqlQuery)
        AppGlobals.GlobalState.SqlQuery = ""
        AppGlobals.GlobalState.SqlQuery = "SELECT allsale.suser , allsale.state, users.sgup1, " & _
                "sum(hold) as hold, " & _
                "sum(substitute) as substitute, " & _
                "sum(lost) as lost " & _
                " FROM (SELECT susercode AS suser, " & _
                "state, holds AS hold, substitutes AS substitute," & _
                " losts AS lost" & _
                " FROM sugumtemp "
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " WHERE writedate >= '" & s월시작 & " '" & _
        " AND writedate <= '" & s월종료 & "' "
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & ssql1
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & "  UNION ALL " & _
                " SELECT susercode AS suser, " & _
                "state, holds AS hold, substitutes AS substitute," & _
                " losts AS lost" & _
                " FROM sugumtemp1 "
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " WHERE writedate >= '" & s통계시작 & " '" & _
        " AND writedate <= '" & s통계종료 & "' "
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & ssql1
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & ") allsale , users" & _
             " WHERE allsale.suser = users.susercode"
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " GROUP BY suser, state , sgup1"
        _matchedRowCount = 0
        If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.SqlQuery, _statisticsAdapter, _statisticsTable) = False Then Exit Sub


        GetContentGrid().SuspendLayout()
        GetContentGrid().DataSource = _statisticsTable
        _matchedRowCount = GetContentGrid().RowCount

        GetContentGrid().Columns(0).DefaultCellStyle.Format = "00000000"
        GetContentGrid().Columns(3).DefaultCellStyle.Format = "00000000"
        GetContentGrid().Columns(4).DefaultCellStyle.Format = "00000000"
        GetContentGrid().Columns(5).DefaultCellStyle.Format = "00000000"
        GetContentGrid().Columns(6).DefaultCellStyle.Format = "00000000"
        GetContentGrid().Columns(7).DefaultCellStyle.Format = "00000000"
        GetContentGrid().Columns(8).DefaultCellStyle.Format = "00000000"
        If GetContentGrid().RowCount < 1 Then Exit Sub
        For i = 0 To GetContentGrid().RowCount - 1

            intState = Val(GetContentGrid().Rows(i).Cells(1).Value)
            GetContentGrid().Rows(i).Cells(0).Value = i + 1

            Select Case intState
                Case 0
                    GetContentGrid().Rows(i).Cells(2).Value = "대기중"
                Case 1
                    GetContentGrid().Rows(i).Cells(2).Value = "대기중"
                Case 2
                    GetContentGrid().Rows(i).Cells(2).Value = "배차중"
                Case 3
                    GetContentGrid().Rows(i).Cells(2).Value = "운행중"
                Case 4
                    GetContentGrid().Rows(i).Cells(2).Value = "완료기사"
                Case 5
                    GetContentGrid().Rows(i).Cells(2).Value = "고객취소"
                    GetContentGrid().Rows(i).Cells(2).Style.BackColor = Color.FromArgb(255, 192, 192)
                Case Else
                    GetContentGrid().Rows(i).Cells(2).Value = "실패중"
            End Select

        Next
        통계보기size조정()
        GetContentGrid().ResumeLayout()
        If GetContentGrid().SelectedCells.Count > 0 Then
            GetContentGrid().ClearSelection()
        End If
        sms잔액읽어오기()
    End Sub

    Private Sub OnGridCellClicked(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub OnSmsUsageButtonClick(sender As Object, e As EventArgs)
        sms사용내역보기()
    End Sub
    Sub sms사용내역보기()
        On Error Resume Next
        Dim bdShowCount As Integer
        Dim s1 As String
        Dim m월시작 As String
        Dim m월종료 As String

        If AppGlobals.GlobalState.DatabaseName = "" Then Exit Sub

        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            m월시작 = FirstMaskedTextBox().Text & " 00:00"
        Else
            m월시작 = FirstMaskedTextBox().Text & ":00"
        End If
        m월종료 = DateAdd(DateInterval.Day, 1, CDate(SecondMaskedTextBox().Text))
        s1 = ""
        s1 = " AND date >= '" & Replace(m월시작, "'", "''") & "' AND date <= '" & m월종료 & "' "

        AppGlobals.GlobalState.SqlQuery = ""
        AppGlobals.GlobalState.SqlQuery = "select date, qty , tel FROM sms_log "
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " WHERE jido = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & s1
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " ORDER BY date "
        If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.SqlQuery, _deductionAdapter, _deductionTable) = False Then
            App.Configuration.RecordLoader.InsertLogEntry(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate, _
                                     AppGlobals.GlobalState.branchName, "SMS사용내역보기()조회오류" & AppGlobals.GlobalState.SqlQuery)
            Exit Sub
        End If

        GetDealerGrid2().DataSource = _deductionTable
        bdShowCount = GetDealerGrid2().RowCount
        If bdShowCount < 1 Then
            Exit Sub
        End If

        GetDealerGrid2().Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid2().Columns(3).DefaultCellStyle.Format = "00##0"

        GetDealerGrid2().Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid2().Columns(4).DefaultCellStyle.Format = "00##0"


        GetDealerGrid2().Columns(0).Width = 120
        GetDealerGrid2().Columns(1).Width = 150
        GetDealerGrid2().Columns(2).Width = 70
        GetDealerGrid2().Columns(3).Width = 70
        GetDealerGrid2().Columns(4).Width = 70
        GetDealerGrid2().Columns(5).Width = 300
        GetDealerGrid2().Columns(6).Width = 200

    End Sub

    Private Sub OnGridColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
        _columnWidths(e.Column.Index) = GetDealerGrid2().Columns(e.Column.Index).Width
        GridSize저장하기R()
    End Sub

    Sub dbg충전내역size조정R()
        On Error Resume Next
        Dim i As Integer

        For i = 0 To 10 - 1
            If _columnWidths(i) < 20 Then
                _columnWidths(i) = 100
            End If
            GetDealerGrid2().Columns(i).Width = _columnWidths(i)
        Next
    End Sub

    Sub GridSize읽어오기R()
        On Error Resume Next
        Dim i As Integer

        FileOpen(1, My.Application.Info.DirectoryPath & _
                        "\FLCDSIZE2.TXT", OpenMode.Input)
        For i = 0 To 10 - 1
            Input(1, _columnWidths(i))
        Next
        FileClose(1)

    End Sub

    Sub GridSize저장하기R()
        On Error Resume Next
        Dim i As Integer

        FileOpen(1, My.Application.Info.DirectoryPath & _
                      "\FLCDSIZE2.TXT", OpenMode.Output)
        For i = 0 To 10 - 1
            Write(1, _columnWidths(i))
        Next
        FileClose(1)

    End Sub


    Private Sub OnGridCellMouseDown3(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

        DetailGrid.CurrentCell = DetailGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)

        기사내용보기()
    End Sub

    Sub 기사내용보기()
        On Error Resume Next
        Dim ssql As String
        If Trim(DetailGrid.CurrentRow.Cells(0).Value.ToString) = "" Then
            ssql = "AND users.susercode = '" & Replace(DetailGrid.CurrentRow.Cells(1).Value.ToString, "'", "''") & "'"
        Else
            ssql = "AND users.sgup1 = '" & Replace(DetailGrid.CurrentRow.Cells(1).Value.ToString, "'", "''") & "'"
        End If

        통계쿼리 = ssql

        기사상점통계내역보기_20160426(DetailGrid.CurrentRow.Cells(11).Value.ToString, "")

    End Sub

    Private Sub OnDataChangedNoop(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnMaskInputRejected3(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub


    Private Sub OnNoticeFormShown(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ThirdPanel().Visible = False
        Call 공지확인하기()
        Call 공지읽어오기()

    End Sub

    Private Sub OnLoadCheckBalance(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If AppGlobals.GlobalState.IsLoggedIn = False Then Exit Sub
        Call 공지읽어오기()
        대리점잔액검사하기20150331()
    End Sub

    Private Sub OnShopStatisticsRequested(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Call 기사상점통계내역보기_20160426("", "")
    End Sub

    Private Sub OnPointHistoryRequested(ByVal sender As System.Object, ByVal e As System.EventArgs)

        포인트내역보기()
        충전대리점잔액읽어오기()

    End Sub

End Class
End Namespace
