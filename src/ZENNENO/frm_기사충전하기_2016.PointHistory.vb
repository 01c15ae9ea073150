Imports System.Data.SqlClient

Namespace ZENNENO
Partial Class frm_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    Friend WithEvents TotalBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents ExportExcelButton As System.Windows.Forms.Button
    Friend WithEvents cb_포인트 As System.Windows.Forms.ComboBox
    Friend WithEvents DriverAdvancePointLabel As System.Windows.Forms.Label
    Friend WithEvents DriverFinalBalanceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverAdvanceFinalBalanceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdvanceBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelectedDriverNameLabel As System.Windows.Forms.Label

    Public Sub 기사읽어오기3()
        On Error Resume Next
        Dim rowCount As Integer
        Dim sql As String = StringTable.StringTable.GetResourceString(1243750)
        sql &= StringTable.StringTable.GetResourceString(1243874)
        sql &= StringTable.StringTable.GetResourceString(1243904)
        sql &= StringTable.StringTable.GetResourceString(1243986)
        sql &= StringTable.StringTable.GetResourceString(1244006)
        sql &= StringTable.StringTable.GetResourceString(1244104)
        sql = sql & StringTable.StringTable.GetResourceString(1244136) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1244218)
        sql &= StringTable.StringTable.GetResourceString(1244230)
        sql &= StringTable.StringTable.GetResourceString(1244310)
        sql &= StringTable.StringTable.GetResourceString(1244330)
        sql = sql & StringTable.StringTable.GetResourceString(1244372) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1244412)
        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(sql, _historyAdapter, _historyTable) Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1244452))
            Exit Sub
        End If
        GetDriverGrid.DataSource = _historyTable
        rowCount = GetDriverGrid.RowCount
        If rowCount < 1 Then
            Exit Sub
        End If
        GetDriverGrid.Columns(0).Width = 100
        GetDriverGrid.Columns(1).Width = 90
        GetDriverGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDriverGrid.Columns(1).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(1244490)
    End Sub

    Public Sub 포인트내역보기()
        Dim conn As SqlConnection
        Dim startDate, endDate As Date
        Dim dayCount, rowCount As Integer
        Dim reader As SqlDataReader = Nothing
        conn = New SqlConnection()
        On Error Resume Next
        If AppGlobals.GlobalState.DatabaseName = "" Then
            Exit Sub
        End If
        If Not IsDate(GetStartDateBox.Text) Or Not IsDate(GetEndDateBox.Text) Then
            MsgBox("날짜 형식이 올바르지 않습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        startDate = CDate(GetStartDateBox.Text)
        endDate = CDate(GetEndDateBox.Text)
        dayCount = CInt(DateDiff(DateInterval.Day, startDate, endDate))
        If dayCount > 31 Then
            MsgBox(StringTable.StringTable.GetResourceString(1244516), MsgBoxStyle.Critical)
            endDate = DateAdd(StringTable.StringTable.GetResourceString(1244568), 1, startDate)
            GetEndDateBox.Text = CStr(endDate)
        End If
        Dim dateFilter, sql As String
        Dim startText As String = CStr(startDate) & StringTable.StringTable.GetResourceString(1244574)
        Dim totalA, totalB As Long
        Dim endText As String = CStr(DateAdd(StringTable.StringTable.GetResourceString(1244596), 1, endDate)) & StringTable.StringTable.GetResourceString(1244602)
        이전잔액보기()
        dateFilter = ""
        Dim totalC, totalD As Long
        dateFilter = StringTable.StringTable.GetResourceString(1244624) & startText & StringTable.StringTable.GetResourceString(1244656) & endText & StringTable.StringTable.GetResourceString(1244694)
        sql = StringTable.StringTable.GetResourceString(1244706)
        sql &= StringTable.StringTable.GetResourceString(1244832)
        sql &= StringTable.StringTable.GetResourceString(1244946)
        sql &= StringTable.StringTable.GetResourceString(1245062)
        sql &= StringTable.StringTable.GetResourceString(1245176)
        sql = sql & StringTable.StringTable.GetResourceString(1245212) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1245250) & _lastFilterText & StringTable.StringTable.GetResourceString(1245282)
        sql = sql & StringTable.StringTable.GetResourceString(1245292) & dateFilter
        totalA = 0
        totalB = 0
        totalC = 0
        totalD = 0
        Err.Clear()
        DataAccess2.ServerRegistry.Server01.GetReader(conn, sql, reader)
        If reader.Read() Then
            totalA = CLng(Val(reader(StringTable.StringTable.GetResourceString(1245308))))
            totalC = CLng(Val(reader(StringTable.StringTable.GetResourceString(1245320))))
            totalB = CLng(Val(reader(StringTable.StringTable.GetResourceString(1245332))))
            totalD = CLng(Val(reader(StringTable.StringTable.GetResourceString(1245344))))
        End If
        ' CloseReader's own Try blocks clear Err, so the read's error is kept before it runs.
        Dim readError As Integer = Err.Number
        DataAccess2.ServerRegistry.Server01.CloseReader(conn, reader)
        If readError <> 0 Then
            MsgBox("자료를 읽을수 없습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        GetStatusLabel.Text = Format(totalA, StringTable.StringTable.GetResourceString(1245356))
        GetMemoLabel.Text = Format(totalC, StringTable.StringTable.GetResourceString(1245380))
        GetReceiptLabel.Text = Format(totalB, StringTable.StringTable.GetResourceString(1245404))
        GetAddressLabel.Text = Format(totalD, StringTable.StringTable.GetResourceString(1245422))
        If GetRegionComboBox.Text <> StringTable.StringTable.GetResourceString(1245440) Then
            dateFilter = dateFilter & StringTable.StringTable.GetResourceString(1245448) & GetRegionComboBox.Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1245474)
        End If
        sql = ""
        sql = StringTable.StringTable.GetResourceString(1245482)
        If AppSettings.Defaults.RetryCount = 1 Then
            sql &= StringTable.StringTable.GetResourceString(1245582)
        Else
            sql &= StringTable.StringTable.GetResourceString(1245652)
        End If
        sql = sql & StringTable.StringTable.GetResourceString(1245714) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1245752) & _lastFilterText & StringTable.StringTable.GetResourceString(1245784)
        sql = sql & StringTable.StringTable.GetResourceString(1245794) & dateFilter
        sql &= StringTable.StringTable.GetResourceString(1245810)
        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(sql, _advanceAdapter2, _advanceTable2) Then
            Exit Sub
        End If
        GetSummaryGrid.DataSource = _advanceTable2
        rowCount = GetSummaryGrid.RowCount
        GetSummaryGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetSummaryGrid.Columns(4).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(1245854)
        GetSummaryGrid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetSummaryGrid.Columns(5).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(1245880)
        GetSummaryGrid.Columns(StringTable.StringTable.GetResourceString(1245906)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        If AppSettings.Defaults.RetryCount <> 1 Then
            sql = ""
            sql = StringTable.StringTable.GetResourceString(1245914)
            sql = sql & StringTable.StringTable.GetResourceString(1246078) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1246116) & _lastFilterText & StringTable.StringTable.GetResourceString(1246148)
            sql &= StringTable.StringTable.GetResourceString(1246158)
            If Not DataAccess2.ServerRegistry.Server01.GetDatatable(sql, _advanceAdapter, _advanceDataTable) Then
                Exit Sub
            End If
            AdvanceHistoryGrid.DataSource = _advanceDataTable
            AdvanceHistoryGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            AdvanceHistoryGrid.Columns(4).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(1246202)
            AdvanceHistoryGrid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            AdvanceHistoryGrid.Columns(5).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(1246228)
            AdvanceHistoryGrid.Columns(StringTable.StringTable.GetResourceString(1246254)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End If
        dbg충전내역size조정()
    End Sub

    Public Sub 이전잔액보기()
        Dim conn As SqlConnection
        Dim recordCount As Integer
        Dim reader As SqlDataReader = Nothing
        conn = New SqlConnection()
        Dim dateFilter, sql, startText As String
        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            startText = CStr(CDate(GetStartDateBox.Text)) & StringTable.StringTable.GetResourceString(1246262)
        Else
            startText = CStr(CDate(GetStartDateBox.Text)) & StringTable.StringTable.GetResourceString(1246284)
        End If
        dateFilter = StringTable.StringTable.GetResourceString(1246306) & startText & StringTable.StringTable.GetResourceString(1246334)
        recordCount = 0
        sql = ""
        sql = StringTable.StringTable.GetResourceString(1246342)
        If AppSettings.Defaults.RetryCount = 1 Then
            sql &= StringTable.StringTable.GetResourceString(1246400)
        Else
            sql &= StringTable.StringTable.GetResourceString(1246470)
        End If
        sql = sql & StringTable.StringTable.GetResourceString(1246532) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1246570) & _lastFilterText & StringTable.StringTable.GetResourceString(1246602) & dateFilter
        sql &= StringTable.StringTable.GetResourceString(1246624)
        GetModeLabel.Text = ""
        GetRateLabel.Text = ""
        DataAccess2.ServerRegistry.Server01.GetReader(conn, sql, reader)
        If reader.Read() Then
            GetModeLabel.Text = Format(reader(StringTable.StringTable.GetResourceString(1246672)), StringTable.StringTable.GetResourceString(1246684))
            GetRateLabel.Text = Format(reader(StringTable.StringTable.GetResourceString(1246710)), StringTable.StringTable.GetResourceString(1246722))
        End If
        DataAccess2.ServerRegistry.Server01.CloseReader(conn, reader)
    End Sub
End Class
End Namespace
