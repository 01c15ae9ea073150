' Loads virtual-account balances and deposit/withdrawal history into grids on a form, keeps a
' table of column widths in text files under the application directory, and exports whichever grid
' the current tab shows to an .xls file. Both query methods take a mode number: modes 3 and 2
' build SQL from resource fragments plus the current database name and bind the result to a grid,
' while other values leave the grids untouched. _columnWidths is filled by GridSize읽어오기, corrected
' by dbg충전내역size조정 and written back by GridSize저장하기.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    Friend WithEvents _balanceMemoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _balanceAccountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _balanceDriverAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _balanceTransactionColumn As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Adapter passed to every GetDatatable call in 가상계좌_잔액읽어오기; both of its modes also share
    ''' _resultTable, so a later call replaces what the earlier one bound.
    ''' </summary>
    Dim da As SqlDataAdapter

    ''' <summary>
    ''' Mode 3 fills TransactionGrid and mode 2 fills DepositGrid. Because of On Error Resume Next,
    ''' a statement that throws is skipped and the rest still runs, so a failed column setting never
    ''' stops the method.
    ''' </summary>
    Sub 가상계좌_잔액읽어오기(ByVal I_종류 As Integer)
        On Error Resume Next
        '계좌 잔연 보기
        Dim SQL As String
        Select Case I_종류
            Case 3
                SQL = StringTable.StringTable.GetResourceString(969850)
                SQL = SQL & StringTable.StringTable.GetResourceString(969974)
                SQL = SQL & StringTable.StringTable.GetResourceString(970004)
                SQL = SQL & StringTable.StringTable.GetResourceString(970086)
                SQL = SQL & StringTable.StringTable.GetResourceString(970106)
                SQL = SQL & StringTable.StringTable.GetResourceString(970204)
                ' The current database name is spliced between two fragments so the query targets
                ' that database; the same splice recurs below.
                SQL = SQL & StringTable.StringTable.GetResourceString(970236) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(970318)
                SQL = SQL & StringTable.StringTable.GetResourceString(970330)
                SQL = SQL & StringTable.StringTable.GetResourceString(970410)
                SQL = SQL & StringTable.StringTable.GetResourceString(970430)
                SQL = SQL & StringTable.StringTable.GetResourceString(970472) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(970512)

                ' On failure a message is shown and the grid keeps its previous data source.
                If DataAccess2.ServerRegistry.Server07.GetDatatable(SQL, da, _resultTable) = False Then
                    MessageBox.Show(StringTable.StringTable.GetResourceString(970552))
                    Exit Sub
                End If
                TransactionGrid.DataSource = _resultTable
                Dim hh As Integer
                hh = TransactionGrid.RowCount
                ' With no rows, the width and format setup for columns 0 and 1 is skipped.
                If hh < 1 Then
                    Exit Sub
                End If

                TransactionGrid.Columns(0).Width = 100
                TransactionGrid.Columns(1).Width = 90
                TransactionGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                TransactionGrid.Columns(1).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(970590)
            Case 2
                Dim rd1 As SqlDataReader = Nothing
                Dim cnt As Integer
                Dim cn As SqlConnection = New SqlConnection()
                cnt = 0
                Dim tmp_grid_search_array As String
                tmp_grid_search_array = ""
                ' The filter is added only when the search flag is set. Single quotes are doubled
                ' so the term stays inside the SQL literal, and a % wildcard plus closing quote
                ' are appended; for example, O'Neil becomes O''Neil%'.
                If AppGlobals.GlobalState.bb_search_arrange = True Then
                    tmp_grid_search_array = StringTable.StringTable.GetResourceString(970616) & Replace(AppGlobals.GlobalState.S_search_arrange, "'", "''") & "%'"
                End If

                SQL = StringTable.StringTable.GetResourceString(970652)
                ' tmp_grid_search_array is empty when the flag is off, so the query then runs
                ' without that filter.
                SQL = SQL & StringTable.StringTable.GetResourceString(970736) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(970860) & tmp_grid_search_array & StringTable.StringTable.GetResourceString(970900)
                SQL = SQL & StringTable.StringTable.GetResourceString(970914)
                SQL = SQL & StringTable.StringTable.GetResourceString(970938)
                SQL = SQL & StringTable.StringTable.GetResourceString(971064)
                SQL = SQL & StringTable.StringTable.GetResourceString(971080)
                SQL = SQL & StringTable.StringTable.GetResourceString(971222) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(971258)
                SQL = SQL & StringTable.StringTable.GetResourceString(971266)
                SQL = SQL & StringTable.StringTable.GetResourceString(971312)
                SQL = SQL & StringTable.StringTable.GetResourceString(971358)
                SQL = SQL & StringTable.StringTable.GetResourceString(971418) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(971460)
                SQL = SQL & StringTable.StringTable.GetResourceString(971480)
                SQL = SQL & StringTable.StringTable.GetResourceString(971520)

                If DataAccess2.ServerRegistry.Server07.GetDatatable(SQL, da, _resultTable) = False Then
                    MessageBox.Show(StringTable.StringTable.GetResourceString(971554))
                    Exit Sub
                End If
                DepositGrid.DataSource = _resultTable
            Case 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads the date range from the two mask boxes, limits its length, and for mode 3 queries the
    ''' rows for S_선택업체명 into BalanceGrid. Mode 2 only runs the width correction, and other modes do
    ''' nothing.
    ''' </summary>
    Public Sub 가상계좌_입출내역보기(ByVal I_종류 As Integer, ByVal S_선택업체명 As String)
        Dim rd1 As SqlDataReader = Nothing
        Dim cn As SqlConnection = New SqlConnection()
        On Error Resume Next
        ' Without a database name, the method returns before any date parsing or querying.
        If AppGlobals.GlobalState.DatabaseName = "" Then Exit Sub
        Dim D_시작일 As DateTime
        Dim D_종료일 As DateTime
        D_시작일 = CDate(StartDateMaskBox.Text)
        D_종료일 = CDate(EndDateMaskBox.Text)

        Dim DiffDay As Integer
        ' DateDiff counts whole days from start to end. A 45-day gap exceeds 31, so after the
        ' warning the end date is reset to one day after the start and written back to the mask
        ' box. A gap of exactly 31 is kept.
        DiffDay = DateDiff(DateInterval.Day, D_시작일, D_종료일)
        If DiffDay > 31 Then
            MsgBox(StringTable.StringTable.GetResourceString(971592), vbCritical)

            D_종료일 = DateAdd("d", 1, D_시작일)
            EndDateMaskBox.Text = D_종료일
        Else

        End If

        Dim S_종료일 As String
        Dim S_시작일 As String
        ' Each date is turned into text with CStr, which uses the current culture format, and then
        ' given a midnight time.
        S_시작일 = CStr(D_시작일) & " 00:00:00"
        ' The upper bound is midnight of the day after the end date, so rows at any time on the
        ' end date fall before it.
        S_종료일 = CStr(DateAdd("d", 1, D_종료일)) & " 00:00:00"

        Dim S_날짜 As String
        S_날짜 = ""
        S_날짜 = StringTable.StringTable.GetResourceString(971700) & S_시작일 & StringTable.StringTable.GetResourceString(971732) & S_종료일 & StringTable.StringTable.GetResourceString(971770)

        Select Case I_종류
            Case 3
                Dim SQL_date As String
                SQL_date = ""
                SQL_date = StringTable.StringTable.GetResourceString(971782)
                ' Quotes in the company name are doubled before it is embedded, as with the search
                ' term above.
                SQL_date = SQL_date & StringTable.StringTable.GetResourceString(971910) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(971948) & Replace(S_선택업체명, "'", "''") & StringTable.StringTable.GetResourceString(971980)
                SQL_date = SQL_date & StringTable.StringTable.GetResourceString(971990) & S_날짜
                SQL_date = SQL_date & StringTable.StringTable.GetResourceString(972006)

                ' Unlike the balance method, a failed query returns here without a message.
                If DataAccess2.ServerRegistry.Server07.GetDatatable(SQL_date, _detailAdapter2, _detailTable) = False Then
                    Exit Sub
                End If
                BalanceGrid.DataSource = _detailTable
                Dim hh As Integer
                hh = BalanceGrid.RowCount
                If hh < 1 Then
                End If
                ' Columns 4 and 5 are right-aligned with resource formats, and another column is
                ' looked up by name and left-aligned. If the result has fewer columns, these lines
                ' fail silently under Resume Next.
                BalanceGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                BalanceGrid.Columns(4).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(972050)
                BalanceGrid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                BalanceGrid.Columns(5).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(972076)
                BalanceGrid.Columns(StringTable.StringTable.GetResourceString(972102)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Modes 3 and 2 both finish with the width correction; mode 2 runs no query first.
                dbg충전내역size조정()
            Case 2
                dbg충전내역size조정()
            Case 1
        End Select

    End Sub

    ''' <summary>
    ''' Hide keeps the form instance and its bound grids alive for the next Show.
    ''' </summary>
    Private Sub OnCloseButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Saves the whole current _columnWidths array. The new width is not read from the grid here.
    ''' </summary>
    Private Sub OnGridColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        GridSize저장하기()
    End Sub

    ''' <summary>
    ''' Any of entries 0–9 below 20 is raised to 100: a width of 5 becomes 100, while 20 is kept.
    ''' Entries 10 and 11 are left alone. Only the array changes; nothing is applied to a grid or
    ''' saved.
    ''' </summary>
    Public Sub dbg충전내역size조정()
        On Error Resume Next
        '최소폭 설정
        Dim ii As Integer
        For ii = 0 To 9
            If _columnWidths(ii) < 20 Then
                _columnWidths(ii) = 100
            End If
        Next ii

    End Sub

    ''' <summary>
    ''' Reads twelve values with Input from file number 1. Entry 11 acts as a marker: if it is 1000,
    ''' the loaded widths stand. Otherwise the marker is set to 1000 and entries 0–9 get fixed
    ''' defaults, while entry 10 keeps whatever was read. The method always ends by saving.
    ''' </summary>
    Public Sub GridSize읽어오기()
        Dim i As Integer
        On Error Resume Next

        FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(972110), OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        For i = 0 To 11
            Input(1, _columnWidths(i))
        Next i
        FileClose(1)
        If _columnWidths(11) = 1000 Then
        Else
            _columnWidths(11) = 1000

            _columnWidths(0) = 86
            _columnWidths(1) = 121
            _columnWidths(2) = 130
            _columnWidths(3) = 54
            _columnWidths(4) = 51
            _columnWidths(5) = 78
            _columnWidths(6) = 300
            _columnWidths(7) = 54
            _columnWidths(8) = 90
            _columnWidths(9) = 78
        End If
        FileClose(1)

        GridSize저장하기()
    End Sub

    ''' <summary>
    ''' Writes all twelve entries with Write, whose delimited format Input reads back. File number 1
    ''' is shared with GridSize읽어오기, so the two must not run while the other holds it open.
    ''' </summary>
    Public Sub GridSize저장하기()
        Dim i As Integer
        On Error Resume Next

        FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(972150), OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        For i = 0 To 11
            Write(1, _columnWidths(i))
        Next i
        FileClose(1)

    End Sub

    ''' <summary>
    ''' The grid exported depends on the main tab index. Index 5 and any unlisted index export
    ''' nothing. The file name is the current time formatted by a resource pattern plus a suffix,
    ''' saved as .xls in the application directory.
    ''' </summary>
    Private Sub OnExportButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcelButton.Click
        Dim g_print_name As String
        Dim i_sel_index As Integer
        i_sel_index = MainTabs.SelectedIndex
        Select Case i_sel_index
            Case 5
            Case 0
                g_print_name = Format(Now, StringTable.StringTable.GetResourceString(972190)) & "_출력"
                App.Configuration.RecordLoader.API_DataGridview_ToExcel(LedgerGrid, My.Application.Info.DirectoryPath & "\" & g_print_name & ".xls", True)
            Case 1
                g_print_name = Format(Now, StringTable.StringTable.GetResourceString(972238)) & "_출력"
                App.Configuration.RecordLoader.API_DataGridview_ToExcel(BalanceGrid, My.Application.Info.DirectoryPath & "\" & g_print_name & ".xls", True)
            Case 2
                g_print_name = Format(Now, StringTable.StringTable.GetResourceString(972286)) & "_출력"
                App.Configuration.RecordLoader.API_DataGridview_ToExcel(InterestGrid, My.Application.Info.DirectoryPath & "\" & g_print_name & ".xls", True)
            Case 3
                ' Tab 3 looks at a nested tab control instead. Inner tabs 1 and 2 both export
                ' GetDepositGrid but use different name patterns and suffixes.
                Select Case GetMainTabControl.SelectedIndex
                    Case 0
                        g_print_name = Format(Now, StringTable.StringTable.GetResourceString(972334)) & "_출력"
                        App.Configuration.RecordLoader.API_DataGridview_ToExcel(PageGrid, My.Application.Info.DirectoryPath & "\" & g_print_name & ".xls", True)

                    Case 1
                        g_print_name = Format(Now, StringTable.StringTable.GetResourceString(972382)) & StringTable.StringTable.GetResourceString(972402)
                        App.Configuration.RecordLoader.API_DataGridview_ToExcel(GetDepositGrid, My.Application.Info.DirectoryPath & "\" & g_print_name & ".xls", True)
                    Case 2
                        g_print_name = Format(Now, StringTable.StringTable.GetResourceString(972432)) & StringTable.StringTable.GetResourceString(972452)
                        App.Configuration.RecordLoader.API_DataGridview_ToExcel(GetDepositGrid, My.Application.Info.DirectoryPath & "\" & g_print_name & ".xls", True)

                End Select

            Case 4
                g_print_name = Format(Now, StringTable.StringTable.GetResourceString(972482)) & "_출력"
                App.Configuration.RecordLoader.API_DataGridview_ToExcel(GetHistoryGrid, My.Application.Info.DirectoryPath & "\" & g_print_name & ".xls", True)

        End Select

    End Sub

    Private Sub OnCellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub OnSelectionIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        가상계좌_통계_일별통계_한달일자_기본세팅하기()
    End Sub

End Class
End Namespace
