' Loads an agency's charge history and station income for a date range from SQL Server into
' several grids, then narrows the rows shown with in-memory filters. 충전내역읽어오기 builds the queries
' from the escaped DatabaseName and the range strings from BuildSuffixedPair. It stores three of
' them in shared fields before starting the background workers, and fills three grids directly,
' mirroring each into a checkbox grid of member IDs. It then loads any worker-backed table whose
' load index is still negative and binds it through a binding source. The two 검색내역_옮기기 methods
' turn the search boxes and ticked member rows into filter expressions on those binding sources.
Imports CefSharp
Imports CefSharp.WinForms
Imports System.DirectoryServices
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports App.Configuration.RecordLoader
Imports AppGlobals.GlobalState
Imports AppSettings.Defaults
Imports DataAccess2.ServerRegistry.Database

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Income-info rows loaded from _dataKey and shown in DealerGrid through _bindingSource.
    ''' </summary>
    Dim _detailTable2 As System.Data.DataTable
    Dim _dataAdapter7 As SqlDataAdapter

    ''' <summary>
    ''' Completed charges filtered on TRAN_DATETIME (SQL2), shown in OrderGrid.
    ''' </summary>
    Dim _driverTable As System.Data.DataTable
    Dim _driverAdapter3 As SqlDataAdapter
    ''' <summary>
    ''' Completed charges with the full column set (SQL5), shown in HistoryGrid.
    ''' </summary>
    Dim _shopTable As System.Data.DataTable
    Dim _shopAdapter As SqlDataAdapter
    ''' <summary>
    ''' Income-info rows (SQL9), shown in ProfitGrid.
    ''' </summary>
    Dim _agencyTable As System.Data.DataTable
    Dim _agencyAdapter As SqlDataAdapter


    ''' <summary>
    ''' Reads the range from PhoneTextBox and FaxTextBox, caps it, builds and runs the queries, and
    ''' binds the results; the two filter methods below act on the tables bound here.
    ''' </summary>
    Public Sub 충전내역읽어오기()
        ' Any runtime error, such as date text that cannot convert, resumes at the following
        ' statement instead of ending the load.
        On Error Resume Next
        On Error Resume Next

        Dim SDATE As Date = PhoneTextBox.Text
        Dim EDATE As Date = FaxTextBox.Text
        Dim STRSDATE As String = SDATE
        Dim STREDATE As String = EDATE
        ' A 368-day span exceeds 366, so the end becomes start plus one day and FaxTextBox shows
        ' it; a span of exactly 366 is kept.
        Dim SPAN As Integer = DateDiff(DateInterval.Day, SDATE, EDATE)
        If SPAN > 366 Then
            MsgBox("1년을 초과했습니다. 관리자에게 문의 하십시오. 기간을 1일로 수정합니다..", MsgBoxStyle.Critical)
            EDATE = DateAdd(DateInterval.Day, 1, SDATE)
            Me.FaxTextBox.Text = EDATE
        Else
        End If

        Dim STRSDATE1 As String = "" : Dim STREDATE1 As String = ""
        ' The two strings passed here, not SDATE and EDATE, are what every query below uses as
        ' inclusive range bounds.
        BuildSuffixedPair(SDATE, EDATE, STRSDATE1, STREDATE1)

        ' Queries are rebuilt and the direct grids reloaded only when RetryCount equals 1;
        ' otherwise only the index-driven loads at the end run.
        If AppSettings.Defaults.RetryCount = 1 Then

            ' DetailPanel stays visible until the loads finish; while it is visible, 상점충전_검색내역_옮기기
            ' does not show ButtonPanel2.
            Me.DetailPanel.Visible = True
            Me.ButtonPanel2.Visible = False

            Me.StockGrid2.VirtualMode = True
            Me.PriceGrid.VirtualMode = True
            Me.DealerGrid.VirtualMode = True

            ' Lets the panel paint before the blocking queries start.
            System.Windows.Forms.Application.DoEvents()

            Dim SQL1 As String = ""
            ' Completed charges by reservation time, newest first; kept in DealerQuery and later
            ' bound to StockGrid2.
            SQL1 = "SELECT TALMETRA_PARTNER_CHARGE.MEMBER_ID, MEMBER_ORDERNAME, MEMBER_TYPE, MEMBER_RECOM, RESERVED_DATETIME,  STATION_NAME, TRAN_OK, DIVISION, "
            SQL1 = SQL1 + "TRAN_CHARGE_POINT,BACK_CHARGE_POINT,IDNO FROM TALMETRA_PARTNER_CHARGE "
            SQL1 = SQL1 + " LEFT JOIN TALMETRA_PARTNER_USER ON TALMETRA_PARTNER_CHARGE.MEMBER_ID = TALMETRA_PARTNER_USER.MEMBER_ID "
            ' Doubling single quotes keeps DatabaseName inside the N'' literal.
            SQL1 = SQL1 + " WHERE TRAN_OK='Y' AND MEMBER_RECOM=N'" + Replace(DatabaseName, "'", "''") + "' AND RESERVED_DATETIME>='"
            SQL1 = SQL1 + STRSDATE1 + "' AND RESERVED_DATETIME<='" + STREDATE1 + "' order by  RESERVED_DATETIME desc"
            DealerQuery = SQL1

            Dim SQL3 As String = ""
            ' Same columns as SQL1 but for TRAN_OK='N'; kept in StoreQuery and later bound to
            ' PriceGrid.
            SQL3 = "SELECT TALMETRA_PARTNER_CHARGE.MEMBER_ID, MEMBER_ORDERNAME, MEMBER_TYPE, MEMBER_RECOM, RESERVED_DATETIME,  STATION_NAME, TRAN_OK, DIVISION, "
            SQL3 = SQL3 + "TRAN_CHARGE_POINT,BACK_CHARGE_POINT,IDNO FROM TALMETRA_PARTNER_CHARGE "
            SQL3 = SQL3 + " LEFT JOIN TALMETRA_PARTNER_USER ON TALMETRA_PARTNER_CHARGE.MEMBER_ID = TALMETRA_PARTNER_USER.MEMBER_ID "
            SQL3 = SQL3 + " WHERE TRAN_OK='N' AND MEMBER_RECOM=N'" + Replace(DatabaseName, "'", "''") + "' AND RESERVED_DATETIME>='"
            SQL3 = SQL3 + STRSDATE1 + "' AND RESERVED_DATETIME<='" + STREDATE1 + "' order by  RESERVED_DATETIME desc"
            StoreQuery = SQL3

            Dim SQL4 As String = ""
            SQL4 = "SELECT * FROM TALMETRA_STATION_INCOME_INFO"
            SQL4 = SQL4 + " WHERE IN_DATE>='" + STRSDATE1 + "' AND IN_DATE<='" + STREDATE1 + "' AND IN_TRANK='" + Replace(DatabaseName, "'", "''") + "' order by  IN_DATE desc"
            _dataKey = SQL4

            ' The workers start only after DealerQuery, StoreQuery and _dataKey are assigned
            ' above.
            SaveWorker.RunWorkerAsync()
            ExportWorker.RunWorkerAsync()
            LoadWorker.RunWorkerAsync()

            Dim SQL2 As String = ""
            ' Filters on TRAN_DATETIME rather than RESERVED_DATETIME and returns fewer columns; it
            ' runs synchronously here.
            SQL2 = "SELECT TALMETRA_PARTNER_CHARGE.MEMBER_ID, MEMBER_ORDERNAME,STATION_NAME, TRAN_OK, DIVISION,TRAN_DATETIME, "
            SQL2 = SQL2 + "TRAN_CHARGE_POINT FROM TALMETRA_PARTNER_CHARGE "
            SQL2 = SQL2 + " LEFT JOIN TALMETRA_PARTNER_USER ON TALMETRA_PARTNER_CHARGE.MEMBER_ID = TALMETRA_PARTNER_USER.MEMBER_ID "
            SQL2 = SQL2 + " WHERE TRAN_OK='Y' AND MEMBER_RECOM=N'" + Replace(DatabaseName, "'", "''") + "' AND TRAN_DATETIME>='"
            SQL2 = SQL2 + STRSDATE1 + "' AND TRAN_DATETIME<='" + STREDATE1 + "' order by  TRAN_DATETIME desc"
            _driverQuery = SQL2

            ' The GetDatatable result is ignored, so the grid binds whatever _driverTable holds.
            If GetDatatable(_driverQuery, _driverAdapter3, _driverTable) = False Then : End If
            Me.OrderGrid.DataSource = _driverTable
            ' Column 0 of OrderGrid is MEMBER_ID, so AccountGrid gets one unticked row per member
            ' ID; those ticks drive the MEMBER_ID clause in 기사충전_검색내역_옮기기.
            If OrderGrid.RowCount > 0 Then
                Me.AccountGrid.RowCount = OrderGrid.RowCount
                For t As Integer = 0 To OrderGrid.RowCount - 1
                    Me.AccountGrid.Rows(t).Cells(0).Value = False
                    Me.AccountGrid.Rows(t).Cells(1).Value = OrderGrid.Rows(t).Cells(0).Value
                Next
            Else
                ' An empty result clears the checkbox list so IDs from an earlier range cannot be
                ' ticked.
                Me.AccountGrid.RowCount = 0
            End If

            Dim SQL5 As String = ""
            ' Same rows as SQL2 with the wider column set; mirrored into DealerGrid2, whose ticks
            ' drive 상점충전_검색내역_옮기기.
            SQL5 = "SELECT TALMETRA_PARTNER_CHARGE.MEMBER_ID, MEMBER_ORDERNAME, MEMBER_TYPE, MEMBER_RECOM, TRAN_DATETIME,  STATION_NAME, TRAN_OK, DIVISION, "
            SQL5 = SQL5 + "TRAN_CHARGE_POINT,BACK_CHARGE_POINT,IDNO FROM TALMETRA_PARTNER_CHARGE "
            SQL5 = SQL5 + " LEFT JOIN TALMETRA_PARTNER_USER ON TALMETRA_PARTNER_CHARGE.MEMBER_ID = TALMETRA_PARTNER_USER.MEMBER_ID "
            SQL5 = SQL5 + " WHERE TRAN_OK='Y' AND MEMBER_RECOM=N'" + Replace(DatabaseName, "'", "''") + "' AND TRAN_DATETIME>='"
            SQL5 = SQL5 + STRSDATE1 + "' AND TRAN_DATETIME<='" + STREDATE1 + "' order by  TRAN_DATETIME desc"
            If GetDatatable(SQL5, _shopAdapter, _shopTable) = False Then : End If
            Me.HistoryGrid.DataSource = _shopTable
            If HistoryGrid.RowCount > 0 Then
                Me.DealerGrid2.RowCount = HistoryGrid.RowCount
                For t As Integer = 0 To HistoryGrid.RowCount - 1
                    Me.DealerGrid2.Rows(t).Cells(0).Value = False
                    Me.DealerGrid2.Rows(t).Cells(1).Value = HistoryGrid.Rows(t).Cells(0).Value
                Next
            Else
                Me.DealerGrid2.RowCount = 0
            End If


            Dim SQL9 As String = ""
            ' Same rows as SQL4, loaded synchronously into ProfitGrid and mirrored into ShopGrid.
            SQL9 = "SELECT TALMETRA_STATION_INCOME_INFO.* FROM TALMETRA_STATION_INCOME_INFO"
            SQL9 = SQL9 + " WHERE IN_DATE>='" + STRSDATE1 + "' AND IN_DATE<='" + STREDATE1 + "' AND IN_TRANK='" + Replace(DatabaseName, "'", "''") + "' order by  IN_DATE desc"
            If GetDatatable(SQL9, _agencyAdapter, _agencyTable) = False Then : End If
            Me.ProfitGrid.DataSource = _agencyTable

            If ProfitGrid.RowCount > 0 Then
                Me.ShopGrid.RowCount = ProfitGrid.RowCount
                For t As Integer = 0 To ProfitGrid.RowCount - 1
                    Me.ShopGrid.Rows(t).Cells(0).Value = False
                    Me.ShopGrid.Rows(t).Cells(1).Value = ProfitGrid.Rows(t).Cells(0).Value
                Next
            Else
                Me.ShopGrid.RowCount = 0
            End If

            Me.DetailPanel.Visible = False

        Else
        End If

        ' Shows the three load indexes, for example "0/-2/0" when only the StoreQuery load failed.
        Me.NoteLabel2.Text = DealerLoadIndex.ToString + "/" + StoreLoadIndex.ToString + "/" + _loadedRowIndex.ToString()

        ' A table loads here only while its index is negative; success sets 0 and failure sets -2,
        ' which is still negative, so a failed load is retried on the next call.
        If DealerLoadIndex < 0 Then
            If GetDatatable(DealerQuery, DealerAdapter, DealerTable) = False Then
                DealerLoadIndex = -2
            Else
                DealerLoadIndex = 0
            End If
            ' The filter is reset so a previous search does not hide the fresh rows.
            DealerBindingSource.DataSource = DealerTable
            DealerBindingSource.Filter = ""
            Me.StockGrid2.DataSource = DealerBindingSource
            System.Windows.Forms.Application.DoEvents()
        End If

        If StoreLoadIndex < 0 Then
            If GetDatatable(StoreQuery, StoreAdapter, StoreTable) = False Then
                StoreLoadIndex = -2
            Else
                StoreLoadIndex = 0
            End If
            _pageBindingSource.DataSource = StoreTable
            _pageBindingSource.Filter = ""
            Me.PriceGrid.DataSource = _pageBindingSource
            System.Windows.Forms.Application.DoEvents()
        End If

        If _loadedRowIndex < 0 Then
            If GetDatatable(_dataKey, _dataAdapter7, _detailTable2) = False Then
                _loadedRowIndex = -2
            Else
                _loadedRowIndex = 0
            End If
            _bindingSource.DataSource = _detailTable2
            _bindingSource.Filter = ""
            Me.DealerGrid.DataSource = _bindingSource
            System.Windows.Forms.Application.DoEvents()
        End If

        System.Windows.Forms.Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Filters StockGrid2's completed charges by station name, division and ticked AccountGrid
    ''' members.
    ''' </summary>
    Public Sub 기사충전_검색내역_옮기기()


        SearchPanel.Visible = True
        System.Windows.Forms.Application.DoEvents()

        Dim row_number As Integer = 0
        StockGrid2.VirtualMode = True
        StockGrid2.ClearSelection() '반투명 제거

        Dim temp_onestring As String
        Dim Filter As String = ""
        temp_onestring = ""


        ' With no criteria the filter stays empty and all rows show.
        If NameTextBox5.Text.Trim = "" And FilterTextBox.Text.Trim = "" And _driverAllChecked = False Then
            Filter = ""
        Else
            If NameTextBox5.Text.Trim <> "" Then
                ' The station name matches anywhere in the text, and quotes are doubled and wildcard
                ' and bracket characters bracketed for the filter expression.
                Filter = "STATION_NAME LIKE '%" + Replace(System.Text.RegularExpressions.Regex.Replace(NameTextBox5.Text.Trim, "[\[\]*%]", "[$0]"), "'", "''") + "%'"
                temp_onestring = " AND "
            End If
            If FilterTextBox.Text.Trim <> "" Then
                ' Division is an exact match, with quotes doubled.
                Filter = Filter + temp_onestring + "DIVISION='" + Replace(FilterTextBox.Text.Trim, "'", "''") + "'"
                temp_onestring = " AND "
            End If

            ' With station "A", division "B" and IDs 1 and 2 ticked, the filter becomes
            ' STATION_NAME LIKE '%A%' AND DIVISION='B' AND (MEMBER_ID='1' OR MEMBER_ID='2'); the
            ' parentheses keep the OR inside the AND.
            If _driverAllChecked = True Then
                Dim temp_all_idno As String = ""
                Dim temp_separator As String = ""

                For t As Integer = 0 To Me.AccountGrid.RowCount - 1
                    If Me.AccountGrid.Rows(t).Cells(0).Value = True Then
                        temp_all_idno = temp_all_idno + temp_separator + "MEMBER_ID='" + Me.AccountGrid.Rows(t).Cells(1).Value.ToString.Trim + "'"
                        temp_separator = " OR "
                    End If
                Next

                ' If the check-all option is on but no row is ticked, no member clause is added.
                If temp_all_idno <> "" Then
                    Filter = Filter + temp_onestring + "(" + temp_all_idno + ")"
                    temp_onestring = " AND "
                End If
            End If
        End If

        ' An empty filter clears DealerBindingSource's filter so all rows show.
        DealerBindingSource.Filter = Filter
        ' Rebinding and formatting happen only for a non-empty filter: column 2 gets thousands
        ' separators, and column 4 shows date and time and ends up centered because its second
        ' alignment setting wins.
        If Filter = "" Then : Else
            Me.StockGrid2.DataSource = DealerBindingSource
            StockGrid2.Columns(2).DefaultCellStyle.Format = "N0"
            StockGrid2.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            StockGrid2.Columns(4).DefaultCellStyle.Format = "yyyy-MM-dd HH:mm:ss"
            StockGrid2.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End If
        SearchPanel.Visible = False
    End Sub
    Private Sub HandleFormEvent(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToggleSecondPanel(sender As Object, e As EventArgs)
        If Me.FilterPanel.Visible = True Then
            Me.FilterPanel.Visible = False
        Else
            Me.FilterPanel.Visible = True
        End If
    End Sub
    Private Sub ToggleAgencyPanel(sender As Object, e As EventArgs)
        If Me.ScrollPanel.Visible = True Then
            Me.ScrollPanel.Visible = False
        Else
            Me.ScrollPanel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Each key release records the box text and restarts RefreshTimer, so its interval is counted
    ''' from the latest keystroke.
    ''' </summary>
    Private Sub HandleSearchKeyUp(sender As Object, e As KeyEventArgs)

        _lastKeyText = sender.Text

        _isSearchPending = False

        RefreshTimer.Stop()
        RefreshTimer.Start()

    End Sub
    ''' <summary>
    ''' Filters PriceGrid's pending charges by station name, division and ticked DealerGrid2
    ''' members.
    ''' </summary>
    Public Sub 상점충전_검색내역_옮기기()

        Dim temp_onestring As String
        Dim Filter As String
        Dim row_number As Integer
        Dim Filter2 As String
        Dim one_answer As String

        ' ButtonPanel2 appears only when no load is showing DetailPanel.
        If DetailPanel.Visible = True Then : Else : Me.ButtonPanel2.Visible = True : End If

        System.Windows.Forms.Application.DoEvents()

        PriceGrid.VirtualMode = True
        ' Paired with ResumeLayout at the end so the formatting and rebinding repaint once.
        PriceGrid.SuspendLayout()
        Filter2 = ""
        temp_onestring = ""

        If CodeTextBox2.Text.Trim = "" And NameTextBox.Text.Trim = "" And _isShopSelectionActive = False Then
            Filter2 = ""
        Else
            If CodeTextBox2.Text.Trim <> "" Then
                Filter2 = "STATION_NAME LIKE '%" + Replace(System.Text.RegularExpressions.Regex.Replace(CodeTextBox2.Text.Trim, "[\[\]*%]", "[$0]"), "'", "''") + "%'"
                temp_onestring = " AND "
            End If
            If NameTextBox.Text.Trim <> "" Then
                Filter2 = Filter2 + temp_onestring + "DIVISION='" + Replace(NameTextBox.Text.Trim, "'", "''") + "'"
                temp_onestring = " AND "
            End If

            If _isShopSelectionActive = True Then
                one_answer = ""
                Filter = ""
                ' Here Filter is only the OR separator; each ticked ID gets its own parentheses,
                ' for example (MEMBER_ID='1') OR (MEMBER_ID='2').
                For row_number = 0 To Me.DealerGrid2.RowCount - 1
                    If Me.DealerGrid2.Rows(row_number).Cells(0).Value = True Then
                        one_answer = one_answer + Filter + "(MEMBER_ID='" + Me.DealerGrid2.Rows(row_number).Cells(1).Value.ToString.Trim + "')"
                        Filter = " OR "
                    End If
                Next
                ' No ticked rows means no member clause, even with shop selection on.
                If one_answer <> "" Then
                    Filter2 = Filter2 + temp_onestring + "(" + one_answer + ")"
                    temp_onestring = " AND "
                End If
            End If
        End If


        ' The filter and column formats are applied only when PriceGrid has columns.
        If Me.PriceGrid.Columns.Count = 0 Then : Else

            PriceGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            PriceGrid.Columns(2).DefaultCellStyle.Format = "N0"
            PriceGrid.Columns(4).DefaultCellStyle.Format = "yyyy-MM-dd HH:mm:ss"
            PriceGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            _pageBindingSource.Filter = Filter2
            Me.PriceGrid.DataSource = _pageBindingSource

        End If
        PriceGrid.ResumeLayout()
        ' ButtonPanel2 is hidden whether or not the filter was applied.
        Me.ButtonPanel2.Visible = False
    End Sub

End Class
End Namespace
