' Builds a per-store statistics table in ItemGrid from the rows of the dealer grid, and loads
' dealer and store data from a remote database on background workers. 상점통계_20160426 walks the
' dealer grid once, grouping consecutive rows by store name into counted rows plus running totals,
' then matches each row against the summary grid and appends a shaded totals row. Each
' DBconnection method writes the server address, login ID and port into shared GlobalState fields
' before registering them with one ServerRegistry entry, so it must run before that entry is
' queried. The background loaders poll a single-value query and then fill a DataTable, which the
' dealer completion handler binds to StockGrid2.
Imports System.ComponentModel
Imports System.Threading
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Filled by LoadDealerDataInBackground through GetDatatable and bound to DealerBindingSource
    ''' in OnDealerDataLoaded once the worker completes.
    ''' </summary>
    Dim DealerTable As DataTable
    Dim DealerAdapter As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Filled by LoadStoreDataInBackground through Server13 with StoreQuery and StoreAdapter.
    ''' </summary>
    Dim StoreTable As DataTable
    Dim StoreAdapter As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' 2016.04.26 http://stackoverflow.com/questions/27044002/working-to-fill-my-datagridview-vb-net
    ''' </summary>
    Public Sub 상점통계_20160426()
        ' Name of the store group now being accumulated; an empty value means no group has started
        ' yet, so the first counted row opens a group without writing a row.
        Dim str전지점 As String = ""
        ' Per-group counters, zeroed each time a group row is written to ItemGrid.
        Dim n접수건수 As Integer = 0
        Dim n경과건수 As Integer = 0
        Dim n경과총액 As Long = 0
        Dim n이관건수 As Integer = 0
        Dim n이관접수 As Integer = 0
        ' Running total across all groups, never reset, written to column 9 of the totals row.
        Dim n이관총건수 As Integer = 0

        ' Running totals across all groups, never reset, that feed the final 합 계 row instead of
        ' any group row.
        Dim n총건수 As Integer = 0
        Dim n기사연결 As Integer = 0 : Dim n기사연결건수 As Long = 0
        Dim n진행건수 As Integer = 0

        Dim b상점명만족조건 As Boolean

        ' The grid is cleared first, so an empty dealer grid leaves no earlier results in
        ' ItemGrid.
        ItemGrid.RowCount = 0
        If GetDealerGrid().RowCount < 1 Then Exit Sub

        Dim n_rows As Integer = 0

        Dim b_점검 As Boolean = False

        ' Groups only form from adjacent rows, so the dealer grid must be ordered by store name;
        ' names A, A, B, A produce three rows: A with 2, B with 1 and A with 1.
        For i As Integer = 0 To GetDealerGrid().RowCount - 1
            b상점명만족조건 = False

            ' Rows with no store name, or whose store name contains the text 상점명구분, are skipped
            ' entirely.
            If GetDealerGrid().Rows(i).Cells("상점명").Value Is Nothing Then
                b상점명만족조건 = True
            ElseIf GetDealerGrid().Rows(i).Cells("상점명").Value.ToString().IndexOf("상점명구분") >= 0 Then
                b상점명만족조건 = True
            End If

            If b상점명만족조건 = False Then
                    ' The 지점 filter is a trimmed, case-insensitive substring match, and an empty
                    ' filter accepts every row. b_점검 decides whether a row may start a new
                    ' group and whether the counters below include it.
                    If FilterTextBox.Text <> "" Then
                        If GetDealerGrid().Rows(i).Cells("지점").Value Is Nothing Then
                            b_점검 = False
                        ElseIf GetDealerGrid().Rows(i).Cells("지점").Value.ToString().Trim() = "" Then
                            b_점검 = False
                        ElseIf GetDealerGrid().Rows(i).Cells("지점").Value.ToString().Trim().ToUpper().IndexOf(FilterTextBox.Text.Trim().ToUpper()) >= 0 Then
                            b_점검 = True
                        Else
                            b_점검 = False
                        End If
                    Else
                        b_점검 = True
                    End If

                    ' A row rejected by the filter neither closes the current group nor counts, so
                    ' filtered-out rows between two rows of one store do not split it. The
                    ' comparison ignores case, so names that differ only in case stay in one
                    ' group.
                    If str전지점.ToUpper() <> GetDealerGrid().Rows(i).Cells("상점명").Value.ToString().Trim().ToUpper() And b_점검 = True Then
                        If str전지점 <> "" Then
                            ' The grid grows by one before writing, and n_rows keeps the index of
                            ' the row to fill next.
                            ItemGrid.RowCount = ItemGrid.RowCount + 1

                            ItemGrid.Rows(n_rows).Cells(0).Value = str전지점
                            ItemGrid.Rows(n_rows).Cells(1).Value = n접수건수
                            ItemGrid.Rows(n_rows).Cells(2).Value = n경과건수
                            ItemGrid.Rows(n_rows).Cells(3).Value = n경과총액
                            ItemGrid.Rows(n_rows).Cells(5).Value = n이관건수
                            ItemGrid.Rows(n_rows).Cells(9).Value = n이관접수

                            n_rows = n_rows + 1

                            str전지점 = GetDealerGrid().Rows(i).Cells("상점명").Value.ToString().Trim()
                            ' After the reset, the same iteration falls through to the counters
                            ' below, so the new group starts at 1 and not 0.
                            n접수건수 = 0 : n경과건수 = 0 : n이관건수 = 0 : n경과총액 = 0 : n이관접수 = 0
                        Else
                            str전지점 = GetDealerGrid().Rows(i).Cells("상점명").Value.ToString().Trim()
                        End If
                    Else
                        'pass
                    End If
                    If b_점검 = True Then
                    n접수건수 = n접수건수 + 1
                    n총건수 = n총건수 + 1

                    ' Val reads only the leading number of the text, so "3일" gives 3 and counts,
                    ' "12" does not, and text with no leading digits gives 0 and counts.
                    If Val(GetDealerGrid().Rows(i).Cells("일자").Value.ToString()) < 5 Then
                        n경과건수 = n경과건수 + 1
                        ' The cell text is added to a Long by late-bound conversion, so a value
                        ' that cannot convert to a number raises an exception and ends the method.
                        n경과총액 = n경과총액 + GetDealerGrid().Rows(i).Cells("총량권금액").Value.ToString().Trim()

                        ' These totals move only with rows under the 일자 limit. The totals row puts
                        ' the summed 건수 in column 3, where the group rows hold summed 총량권금액.
                        n기사연결 = n기사연결 + 1
                        n기사연결건수 = n기사연결건수 + GetDealerGrid().Rows(i).Cells("건수").Value.ToString().Trim()

                        ' 완료건수 goes into the group's column 9, while 미이관건수 goes only into the
                        ' running total shown in column 9 of the totals row.
                        n이관접수 = n이관접수 + GetDealerGrid().Rows(i).Cells("완료건수").Value
                        n이관총건수 = n이관총건수 + GetDealerGrid().Rows(i).Cells("미이관건수").Value

                        ' Rows of another 총량권구분 than GlobalState.DatabaseName count as transfers.
                        If GetDealerGrid().Rows(i).Cells("총량권구분").Value.ToString().Trim() = GlobalState.DatabaseName Then
                            'pass
                        Else
                            n이관건수 = n이관건수 + 1
                            n진행건수 = n진행건수 + 1
                        End If
                    Else
                        'pass
                    End If
                    End If
            End If
        Next

        ' Writes the last open group, which the loop never writes because no later name change
        ' follows it. If every row was skipped or filtered out, nothing is added and the method
        ' exits at the next check.
        If n접수건수 > 0 Then
            ItemGrid.RowCount = ItemGrid.RowCount + 1

            ItemGrid.Rows(n_rows).Cells(0).Value = str전지점
            ItemGrid.Rows(n_rows).Cells(1).Value = n접수건수
            ItemGrid.Rows(n_rows).Cells(2).Value = n경과건수
            ItemGrid.Rows(n_rows).Cells(3).Value = n경과총액
            ItemGrid.Rows(n_rows).Cells(5).Value = n이관건수
            ItemGrid.Rows(n_rows).Cells(9).Value = n이관접수
        Else
            'pass
        End If

        If ItemGrid.RowCount > 0 Then
            '진행률
            Dim n이관 As Long = 0
            Dim n완료 As Long = 0
            Dim n총금액 As Long = 0

            Dim str상점명 As String = ""

            ' Second pass: each store row takes 총금액, 완료건수 and 진행률 from the first summary row whose
            ' column 0 matches its name exactly, case included.
            For i As Integer = 0 To ItemGrid.RowCount - 1
                str상점명 = ItemGrid.Rows(i).Cells(0).Value.ToString().Trim()

                For j As Integer = 0 To GetSummaryGrid().RowCount - 1
                    ' These cells are zeroed on every summary row tried, and the loop exits on a
                    ' match, so a store with no match ends with zeros. If the summary grid is
                    ' empty, the cells are never touched.
                    ItemGrid.Rows(i).Cells("진행률").Value = 0
                    ItemGrid.Rows(i).Cells("평균기사").Value = 0
                    ItemGrid.Rows(i).Cells("총금액").Value = 0

                    If (str상점명 = GetSummaryGrid().Rows(j).Cells(0).Value.ToString().Trim()) Then
                        ItemGrid.Rows(i).Cells("총금액").Value = GetSummaryGrid().Rows(j).Cells(1).Value
                        ItemGrid.Rows(i).Cells("완료건수").Value = GetSummaryGrid().Rows(j).Cells(2).Value
                        ItemGrid.Rows(i).Cells("진행률").Value = GetSummaryGrid().Rows(j).Cells(3).Value

                        ' Grand totals come from the summary grid's named columns, while the
                        ' per-row values above come from positional cells 1 to 3.
                        n이관 = n이관 + GetSummaryGrid().Rows(j).Cells("이관건수").Value
                        n완료 = n완료 + GetSummaryGrid().Rows(j).Cells("완료건수").Value
                        n총금액 = n총금액 + GetSummaryGrid().Rows(j).Cells("총금액").Value
                        Exit For
                    End If
                Next
            Next

            ' With two groups, the first row is written at index 0 and the last at index 1 with
            ' n_rows = 1. Adding a row makes the count 3, and n_rows = 2 points at the new totals
            ' row.
            ItemGrid.RowCount = ItemGrid.RowCount + 1
            n_rows = n_rows + 1

            If ItemGrid.RowCount > 0 Then
                ItemGrid.Rows(n_rows).Cells(0).Value = "합 계"

                ' Formats apply to whole columns, so group rows show them too, and 12345 in column
                ' 3 displays as "12,345원".
                ItemGrid.Columns(3).DefaultCellStyle.Format = "###,##0원"
                ItemGrid.Columns(4).DefaultCellStyle.Format = "###,##0건"
                ItemGrid.Columns(5).DefaultCellStyle.Format = "###,##0건"
                ItemGrid.Columns(6).DefaultCellStyle.Format = "###,##0원"
                ItemGrid.Columns(7).DefaultCellStyle.Format = "###,##0건"
                ItemGrid.Columns(8).DefaultCellStyle.Format = "###,##0건"
                ItemGrid.Columns(9).DefaultCellStyle.Format = "###,##0건"

                ItemGrid.Rows(n_rows).Cells(3).Value = n기사연결건수
                ItemGrid.Rows(n_rows).Cells(1).Value = n총건수
                ItemGrid.Rows(n_rows).Cells(2).Value = n기사연결
                ItemGrid.Rows(n_rows).Cells(5).Value = n진행건수
                ItemGrid.Rows(n_rows).Cells(6).Value = n총금액
                ItemGrid.Rows(n_rows).Cells(7).Value = n이관
                ItemGrid.Rows(n_rows).Cells(8).Value = n완료
                ItemGrid.Rows(n_rows).Cells(9).Value = n이관총건수

                ItemGrid.Rows(n_rows).Cells(0).Style.BackColor = Color.FromArgb(192, 255, 192)
                ItemGrid.Rows(n_rows).Cells(1).Style.BackColor = Color.FromArgb(192, 255, 192)
                ItemGrid.Rows(n_rows).Cells(2).Style.BackColor = Color.FromArgb(192, 255, 192)
                ItemGrid.Rows(n_rows).Cells(3).Style.BackColor = Color.FromArgb(192, 255, 192)
                ItemGrid.Rows(n_rows).Cells(4).Style.BackColor = Color.FromArgb(192, 255, 192)
                ItemGrid.Rows(n_rows).Cells(5).Style.BackColor = Color.FromArgb(192, 255, 192)
                ItemGrid.Rows(n_rows).Cells(6).Style.BackColor = Color.FromArgb(192, 255, 192)
                ItemGrid.Rows(n_rows).Cells(7).Style.BackColor = Color.FromArgb(192, 255, 192)
                ItemGrid.Rows(n_rows).Cells(8).Style.BackColor = Color.FromArgb(192, 255, 192)
            Else
                'pass
            End If
        Else
            ' With no rows, the method returns before ClearSelection.
            Exit Sub
        End If

        ' Leaves no row highlighted after the grid is rebuilt.
        ItemGrid.ClearSelection()
    End Sub

    Private Sub HandleFormLoad3(sender As Object, e As EventArgs)
    End Sub

    Private Sub HandleFormShown(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' 기사 연결 DB연결 (원격-실제DB)
    ''' </summary>
    Public Sub DBconnection_기사()
        ' Resets the port to 1433 and builds the address and login ID from joined pieces. The
        ' password and database name are passed exactly as they stand in GlobalState.
        GlobalState.nServerIPPort = 1433
        GlobalState.strServerIP = ""

        Dim ChkSIP1 As Object = "203.0."
        Dim ChkSIP2 As Object = "113."
        Dim ChkSIP3 As Object = "10"
        GlobalState.strServerIP = CStr(ChkSIP1 & ChkSIP2 & ChkSIP3)

        Dim ChkSID1 As Object = "your"
        Dim ChkSID2 As Object = "_db"
        Dim ChkSID3 As Object = "_user"
        Dim ChkSID4 As Object = "_id"
        GlobalState.strServerID = CStr(ChkSID1 & ChkSID2 & ChkSID3 & ChkSID4)

        '서버전송이있을경우 사용되는 설정>>>5606포트이용 iptables에 설정 첨부를한다.
        If System.IO.File.Exists("C:\ZENNENO\conns.cfg") Then GlobalState.nServerIPPort = 5606

        ' Only Server12 receives these values. The 상점 and 대리점 versions are the same apart from
        ' targeting Server13 and Server14, and each call overwrites the shared GlobalState fields.
        ServerRegistry.Server12.SetServer(GlobalState.strServerIP, GlobalState.strServerID, GlobalState.strServerID_PW, GlobalState.sDB, GlobalState.nServerIPPort)
    End Sub

    ''' <summary>
    ''' 상점 연결 DB연결 (원격-실제DB)
    ''' </summary>
    Public Sub DBconnection_상점()
        GlobalState.nServerIPPort = 1433
        GlobalState.strServerIP = ""

        Dim ChkSIP1 As Object = "203.0."
        Dim ChkSIP2 As Object = "113."
        Dim ChkSIP3 As Object = "10"
        GlobalState.strServerIP = CStr(ChkSIP1 & ChkSIP2 & ChkSIP3)

        Dim ChkSID1 As Object = "your"
        Dim ChkSID2 As Object = "_db"
        Dim ChkSID3 As Object = "_user"
        Dim ChkSID4 As Object = "_id"
        GlobalState.strServerID = CStr(ChkSID1 & ChkSID2 & ChkSID3 & ChkSID4)

        '서버전송이있을경우 사용되는 설정>>>5606포트이용 iptables에 설정 첨부를한다.
        If System.IO.File.Exists("C:\ZENNENO\conns.cfg") Then GlobalState.nServerIPPort = 5606

        ServerRegistry.Server13.SetServer(GlobalState.strServerIP, GlobalState.strServerID, GlobalState.strServerID_PW, GlobalState.sDB, GlobalState.nServerIPPort)
    End Sub

    ''' <summary>
    ''' 대리점 연결 DB연결 (원격-실제DB)
    ''' </summary>
    Public Sub DBconnection_대리점()
        GlobalState.nServerIPPort = 1433
        GlobalState.strServerIP = ""

        Dim ChkSIP1 As Object = "203.0."
        Dim ChkSIP2 As Object = "113."
        Dim ChkSIP3 As Object = "10"
        GlobalState.strServerIP = CStr(ChkSIP1 & ChkSIP2 & ChkSIP3)

        Dim ChkSID1 As Object = "your"
        Dim ChkSID2 As Object = "_db"
        Dim ChkSID3 As Object = "_user"
        Dim ChkSID4 As Object = "_id"
        GlobalState.strServerID = CStr(ChkSID1 & ChkSID2 & ChkSID3 & ChkSID4)

        '서버전송이있을경우 사용되는 설정>>>5606포트이용 iptables에 설정 첨부를한다.
        If System.IO.File.Exists("C:\ZENNENO\conns.cfg") Then GlobalState.nServerIPPort = 5606

        ServerRegistry.Server14.SetServer(GlobalState.strServerIP, GlobalState.strServerID, GlobalState.strServerID_PW, GlobalState.sDB, GlobalState.nServerIPPort)
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: configures Server12, waits for the readiness query, then loads
    ''' DealerTable.
    ''' </summary>
    Private Sub LoadDealerDataInBackground(sender As Object, e As DoWorkEventArgs)
        '기사 연결 DB연결 (원격-실제DB)
        DBconnection_기사()

        ' the DoWork handler executes in a separate thread,
        ' so talking to the UI thread directly is verboten 

        Dim n_query_jobs As String = ""
        ' Counts attempts. The loop runs while n is at most 15, so there are up to 16 queries
        ' about a second apart.
        Dim n = 0

        Do
            GlobalState.strQuery = "Q10"

            ' The query name is stored in shared GlobalState before each attempt, so another
            ' thread setting strQuery at the same time would see it changed.
            n_query_jobs = ServerRegistry.Server12.GetOneValue(GlobalState.strQuery)

            If n_query_jobs = "row_count" Then
                ' DealerLoadIndex receives the number of attempts that failed before the reply
                ' matched. If none match, it keeps its earlier value and loading still goes ahead.
                DealerLoadIndex = n
                Exit Do
            End If


            System.Threading.Thread.Sleep(1000)
            Application.DoEvents()
            n = n + 1
        Loop While n <= 15


        ' Fills DealerTable from DealerQuery through DealerAdapter. The table is shown only later,
        ' in the completion handler.
        If ServerRegistry.Server12.GetDatatable(DealerQuery, DealerAdapter, DealerTable) = False Then Return
    End Sub

    Private Sub OnDealerDataLoaded(sender As Object, e As RunWorkerCompletedEventArgs)

        ' Clearing Filter drops any earlier row filter, so every loaded row shows in StockGrid2.
        DealerBindingSource.DataSource = DealerTable
        DealerBindingSource.Filter = ""

        StockGrid2.DataSource = DealerBindingSource
        Application.DoEvents()

        ' An empty result replaces the poll count with -1, marking that no dealer rows arrived.
        If StockGrid2.RowCount <= 0 Then
            DealerLoadIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the dealer loader, using query Q13, Server13, StoreLoadIndex and StoreTable.
    ''' </summary>
    Private Sub LoadStoreDataInBackground(sender As Object, e As DoWorkEventArgs)

        '상점 연결 DB연결 (원격-실제DB)
        DBconnection_상점()

        ' the DoWork handler executes in a separate thread,
        ' so talking to the UI thread directly is verboten 

        Dim n_query_jobs As String = ""
        Dim n = 0

        Do
            GlobalState.strQuery = "Q13"

            ' Up to 16 attempts, one second apart. A reply of "row_count" stores the count of
            ' failed attempts in StoreLoadIndex and stops polling.
            n_query_jobs = ServerRegistry.Server13.GetOneValue(GlobalState.strQuery)

            If n_query_jobs = "row_count" Then
                StoreLoadIndex = n
                Exit Do
            End If


            System.Threading.Thread.Sleep(1000)
            Application.DoEvents()
            n = n + 1
        Loop While n <= 15


        ' Fills StoreTable from StoreQuery through StoreAdapter, whether or not polling matched.
        If ServerRegistry.Server13.GetDatatable(StoreQuery, StoreAdapter, StoreTable) = False Then Return
    End Sub

End Class
End Namespace
