' Shows a dealer's point and charge history for a date range, keeps the widths of two grid layouts
' in local files, and saves or clears the dealer's sharing settings. 포인트내역보기 runs a summary query
' that fills four labels, then loads taxi_product rows into SummaryGrid2. That grid's widths come
' from _pointGridWidths, which is read from and written to a data file and reapplied after each
' load. The stats and account grids keep their widths the same way through their own arrays.
' Sharing is saved in a fixed order: dealer setting files first, then the share rows, then a full
' reread with the date range turned on.
Imports System.Data.SqlClient
Imports System.Threading
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration
Imports Mqtt.Bridge
Imports DealerPanelImages
Imports DatePicking

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Private _chargeHistoryTable As DataTable
    Private _dataAdapter2 As SqlDataAdapter
    Private _selectedDealerCode As String

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, so O'Neil
    ''' becomes O''Neil. Every value put into a query in this file goes through it.
    ''' </summary>
    Private Function SqlQuote(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Public Sub 포인트내역보기()
        Dim dbcon1 As New SqlConnection
        Dim reader As SqlDataReader = Nothing
        Dim qry As String
        Dim i As Integer
        ' Errors are skipped and the next line runs, so a failed query leaves the labels at zero
        ' instead of stopping the routine.
        On Error Resume Next
        If GlobalState.DatabaseName = "" Then
            Return
        End If


        Dim s조건1 As String
        Dim s조건2 As String

        ' Between midnight and 07:59 the start bound is the first box's text plus "02:4", and at
        ' other hours it is the text plus "02". The bound is compared as a string against sdate.
        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            s조건2 = FirstMaskedTextBox.Text + "02:4"
        Else
            s조건2 = FirstMaskedTextBox.Text + "02"
        End If

        Dim s조건5 As String

        ' The end bound is the day after the second box's date plus " 02:4", so the range reaches
        ' into the early hours of the following day.
        s조건5 = DateAdd("d", 1, SecondMaskedTextBox.Text) + " 02:4"

        이전잔액보기()
        s조건1 = ""
        s조건1 = "and (sdate >= '" + SqlQuote(s조건2) + "' and  sdate <= '" + SqlQuote(s조건5) + "')"

        qry = ""
        ' Conditional COUNT and SUM split the rows by jgubun into 외상 and 현금 totals with one round
        ' trip.
        qry = "select " + "count(case when jgubun='외상' then sdate end) as 외상건수,  "
        qry = qry + "count(case when jgubun='현금' then sdate end) as 현금건수,  "
        qry = qry + "sum(case when jgubun='외상' then total end) as 외상합계,  "
        qry = qry + "sum(case when jgubun='현금' then total end) as 현금합계  "
        qry = qry + "from taxi_t8_ok_cancel "
        qry = qry + "Where bsid ='" + SqlQuote(GlobalState.DatabaseName) + "'"
        ' An empty dealer code adds no filter. A set code adds a second bsid condition that is
        ' ANDed with the first.
        If _selectedDealerCode = "" Then
        Else
            qry = qry + " and bsid ='" + SqlQuote(_selectedDealerCode) + "'"
        End If
        qry = qry + " " + s조건1

        Dim 외상건수 As Long = 0
        Dim 현금건수 As Long = 0
        Dim 외상합계 As Long = 0
        Dim 현금합계 As Long = 0

        ServerRegistry.Database.GetReader(dbcon1, qry, reader)
        If reader.Read() Then
            외상건수 = Val(reader("외상건수"))
            외상합계 = Val(reader("외상합계"))
            현금건수 = Val(reader("현금건수"))
            현금합계 = Val(reader("현금합계"))
        End If
        ServerRegistry.Database.CloseReader(dbcon1, reader)

        ' The "0,000" format pads small values to four digits, so 5 is shown as 0,005 and 12345 as
        ' 12,345.
        NameLabel.Text = Format(외상건수, "0,000")
        CountLabel2.Text = Format(외상합계, "0,000")
        DateLabel3.Text = Format(현금건수, "0,000")
        NoticeLabel.Text = Format(현금합계, "0,000")

        ' The combo filter is appended only after the summary has run, so the four labels ignore
        ' the combo and only the grid below is narrowed by it.
        If DealerComboBox.Text = "" Then
        Else
            s조건1 = s조건1 + " and bsid ='" + SqlQuote(DealerComboBox.Text) + "'"
        End If

        qry = ""
        qry = "select * from taxi_product "
        qry = qry + "Where bsid ='" + SqlQuote(GlobalState.DatabaseName) + "'"
        If _selectedDealerCode = "" Then
        Else
            qry = qry + " and bsid ='" + SqlQuote(_selectedDealerCode) + "'"
        End If
        qry = qry + " " + s조건1

        qry = qry + " order by sdate desc"

        ' If the table can't be loaded, the grid keeps whatever it showed before.
        If ServerRegistry.Database.GetDatatable(qry, _dataAdapter2, _chargeHistoryTable) = False Then
            Return
        End If

        SummaryGrid2.DataSource = _chargeHistoryTable
        i = SummaryGrid2.RowCount

        ' An empty result skips column sizing and formatting, so column indexes are never used on
        ' a grid that has no rows.
        If i < 1 Then
            Return
        End If

        dbg충전상세내역size조정()
        ' Columns 3 and 4 hold amounts and are right-aligned with thousands separators, so 15000
        ' is shown as 15,000.
        SummaryGrid2.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        SummaryGrid2.Columns(3).DefaultCellStyle.Format = "N0"
        SummaryGrid2.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        SummaryGrid2.Columns(4).DefaultCellStyle.Format = "N0"

        SummaryGrid2.ClearSelection()
    End Sub


    Public Sub dbg충전상세내역size조정()
        Dim i As Integer
        On Error Resume Next

        ' Covers exactly ten columns. Any stored width under 20, including 0 from a file that was
        ' never read, becomes 100. A missing column is skipped because On Error Resume Next is
        ' set.
        For i = 0 To 9
            If _pointGridWidths(i) < 20 Then
                _pointGridWidths(i) = 100
            End If
            SummaryGrid2.Columns(i).Width = _pointGridWidths(i)
        Next

    End Sub

    Public Sub 충전GridSize읽어오기()
        On Error Resume Next
        Dim i As Integer
        ' Reads ten values with file number 1. If the file is missing, the error is ignored and
        ' the array stays unchanged.
        FileOpen(1, My.Application.Info.DirectoryPath + "\충전화면Name_danga.dat", OpenMode.Input) '연결
        For i = 0 To 9
            Input(1, _pointGridWidths(i))
        Next
        FileClose(1) '마무리
    End Sub

    Public Sub 충전GridSize저장하기()

        On Error Resume Next

        Dim i As Integer
        ' Rewrites the whole file each time. Write emits comma-delimited values that the Input
        ' loop above reads back in the same order.
        FileOpen(1, My.Application.Info.DirectoryPath + "\충전화면Name_danga.dat", OpenMode.Output) '연결
        For i = 0 To 9
            Write(1, _pointGridWidths(i))
        Next
        FileClose(1) '마무리
    End Sub

    Private Sub OnPointGridColumnResized(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        ' Runs on every resize event, so each drag of a column border rewrites the width file.
        _pointGridWidths(e.Column.Index) = SummaryGrid2.Columns(e.Column.Index).Width
        충전GridSize저장하기()
    End Sub

    Private Sub OnRefreshClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Clearing the dealer code removes the dealer filter from both queries before the history
        ' and balance are reloaded.
        _selectedDealerCode = ""
        포인트내역보기()
        충전대리점잔액읽어오기()

    End Sub

    Public Sub 충전기사잔액읽어오기()

        Dim dbcon1 As New SqlConnection
        Dim reader As SqlDataReader = Nothing
        Dim qry As String

        ' Takes Total from rows that carry the latest sdate for the database's bsid, are for the
        ' selected dealer, and have indexno below 2500000. This routine has no error handler, so a
        ' failure goes to the caller.
        qry = "select Total from taxi_member_deposit  "
        qry = qry + "Where  " + "((sdate = ( SELECT max(sdate)  "
        qry = qry + "FROM  taxi_member_deposit  "
        qry = qry + "Where  bsid ='" + SqlQuote(GlobalState.DatabaseName) + "')) and bsid ='"

        qry = qry + SqlQuote(_selectedDealerCode) + "' and indexno < 2500000)"

        ' The label is cleared first, so it stays blank when no row matches.
        StatusLabel3.Text = ""
        Dim total As Long
        total = 0

        ServerRegistry.Database.GetReader(dbcon1, qry, reader)
        If reader.Read() Then
            total = Val(reader("total"))
            StatusLabel3.Text = Format(total, "#,##0")
        End If
        ServerRegistry.Database.CloseReader(dbcon1, reader)


    End Sub

    Private Sub OnGridCellClick5(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)


    End Sub


    Public Sub 공유화면사이즈표시하기A()
        ' The date-range flag must be set before 전표전체다시읽기 runs, so the reread uses the range.
        _useDateRange = True
        전표전체다시읽기()
    End Sub


    Public Sub 공유결정저장하기()

        ' Deletes the earlier 대리점보기 rows for this business number and member before the new share
        ' state is written.
        ServerRegistry.Database.ExecuteSQL("delete from comp_other_share_detail where mygubun='" + "대리점보기" + "' and subSiteName = '" + SqlQuote(g_조병인사업자번호) + "' and login_ID = '" + SqlQuote(g_member_id) + "'")

        Dim my구분 As String
        Dim subsiteName As String

        Dim subsite_name As String
        Dim login_id As String

        my구분 = "대리점보기"
        subsiteName = CStr(GlobalState.SubSiteNumber)
        subsite_name = CStr(GlobalState.SubSiteNumber)
        login_id = ""

        Dim recno As Long
        recno = 0

        ' The log entry has an empty login id and record number 0.
        RecordLoader.InsertLogEntry(my구분, subsiteName, subsite_name, login_id, recno, GlobalState.DatabaseName)


        GlobalState.g_cmd_message = ""
        ' The command text is built in the shared GlobalState.g_cmd_message buffer. ExecuteSQL
        ' returning -1 counts as failure.
        GlobalState.g_cmd_message = "대리점서버 저장 cmd_SUB_save_서버_share_NEW" + "d " + "  " + CStr(GlobalState.SubSiteNumber) + "  "

        GlobalState.g_cmd_message = GlobalState.g_cmd_message + "  " + SqlQuote(GlobalState.DatabaseName)

        If ServerRegistry.Database.ExecuteSQL(GlobalState.g_cmd_message) = -1 Then
            MsgBox("cmd_SUB_save_서버_share_NEW 실패", MsgBoxStyle.Critical)
        End If
        공유지사읽어오기()
    End Sub
    Public Sub 공유설정초기화()
        GlobalState.g_cmd_message = ""
        ' Clears the 대리점보기 rows whose subSiteName matches SearchText and whose login_ID is the
        ' database name. A failure shows a message and returns.
        GlobalState.g_cmd_message = "delete from comp_other_share_detail where mygubun='" + "대리점보기" + "' and subSiteName = '" + SqlQuote(SearchText) + "'"
        GlobalState.g_cmd_message = GlobalState.g_cmd_message + " and login_ID = '" + SqlQuote(GlobalState.DatabaseName) + "'"

        If ServerRegistry.Database.ExecuteSQL(GlobalState.g_cmd_message) = -1 Then
            MsgBox("대리점서버-공유설정초기화 실패", MsgBoxStyle.Critical)
            Return
        End If


    End Sub

    Private Sub OnStatsGridColumnResized(sender As Object, e As DataGridViewColumnEventArgs)
        _statsGridWidths(e.Column.Index) = GetColumnGrid.Columns(e.Column.Index).Width
        통계보기Size저장하기()
    End Sub


    Public Sub 통계보기size조정()
        Dim i As Integer
        On Error Resume Next

        ' The stats grid uses 35 stored widths. The same under-20 rule resets a width to 100.
        For i = 0 To 34
            If _statsGridWidths(i) < 20 Then
                _statsGridWidths(i) = 100
            End If
            GetColumnGrid.Columns(i).Width = _statsGridWidths(i)
        Next
    End Sub

    Public Sub 통계보기Size읽어오기()
        On Error Resume Next
        Dim i As Integer
        FileOpen(1, My.Application.Info.DirectoryPath + "\통계보기Cols_danga.dat", OpenMode.Input) '연결
        For i = 0 To 34
            Input(1, _statsGridWidths(i))
        Next
        FileClose(1) '마무리
    End Sub

    Public Sub 통계보기Size저장하기()
        On Error Resume Next
        Dim i As Integer
        FileOpen(1, My.Application.Info.DirectoryPath + "\통계보기Cols_danga.dat", OpenMode.Output) '연결
        For i = 0 To 34
            Write(1, _statsGridWidths(i))
        Next
        FileClose(1) '마무리
    End Sub

    Private Sub OnOtherGridColumnResized(sender As Object, e As Windows.Forms.DataGridViewColumnEventArgs)
        On Error Resume Next
        ' Keeps the account grid's widths in _columnWidths2 and saves them through GridSize저장하기 on
        ' each resize.
        _columnWidths2(e.Column.Index) = GetAccountGrid.Columns(e.Column.Index).Width
        GridSize저장하기()
    End Sub

    Private Sub OnEmptyLoad(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnMaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    Public Sub 공유상태표시저장()

        대리점환경설정저장()
        공유결정저장하기()
        공유화면사이즈표시하기A()
    End Sub

    Public Sub 대리점환경설정저장()

        ImageSwitcher.WriteDataFiles()
    End Sub


    Private Sub OnEmptyClosing(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnForcedDispatchClick(sender As Object, e As EventArgs)
        대리점_강제배차버턴클릭확인_2017()

    End Sub

    Private Sub RadButton25_Click(sender As Object, e As EventArgs)
        대리점_강제배차버턴클릭확인_2017()

    End Sub

    Private Sub OnDiscountSurchargeClick(sender As Object, e As EventArgs)
        할인할증버턴클릭확인()
    End Sub

    Private Sub OnDiscountSurchargeConfirmClick(sender As Object, e As EventArgs)
        할인할증버턴클릭확인()
    End Sub

    Private Sub rb_감시설정Pad_Click(sender As Object, e As EventArgs)
        감시상태변경()

    End Sub

    Private Sub OnMonitorToggleConfirmClick(sender As Object, e As EventArgs)
        감시상태변경()
    End Sub

    Private Sub OnEmptyClick(sender As Object, e As EventArgs)
    End Sub

    Public Sub 메세지Push(ByVal s현재시간 As String)

        Dim dbcon1 As New SqlConnection
        Dim reader As SqlDataReader = Nothing

        On Error Resume Next

        Dim qry, topic1111 As String
        Dim str_tag_number As String
        Dim i As Integer

        ' Str puts a leading space before a positive number, and Trim removes it so the topic and
        ' the tag value carry no blank.
        str_tag_number = Trim(Str(GlobalState.tag_number))
        ' Checks the MQTT connection up to six times, one second apart, and stops early once it is
        ' connected. The publish below runs either way.
        For i = 0 To 5
            If MqttService.IsClientConnected() Then
                Exit For
            Else
                Thread.Sleep(1000)
            End If
        Next

        topic1111 = "blackcab/topic/" + str_tag_number

        qry = ""
        ' The payload is the text of an insert into taxi_receive_push with use_yn 'N'. It is
        ' published, not run here.
        qry = "insert into taxi_receive_push (sTagNumber, use_yn, sdate) values ("
        qry = qry + "'" + str_tag_number + "',"
        qry = qry + "'" + "N" + "',"
        qry = qry + "'" + SqlQuote(s현재시간) + "')"

        MqttService.Mqtt_Publish_Message(topic1111, qry)

        ServerRegistry.Database.CloseReader(dbcon1, reader)

    End Sub

    Private Sub OnChargeHistoryClick(sender As Object, e As EventArgs)
        ' The wait cursor and the panel stay up only while 충전내역읽어오기 runs, and both are reset
        ' afterwards.
        Cursor.Current = Cursors.WaitCursor
        ButtonPanel2.Visible = True
        충전내역읽어오기()
        ButtonPanel2.Visible = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub txt_종료2_DoubleClick(sender As Object, e As EventArgs)
        ' Double-clicking opens a date picker and writes the chosen date into PhoneTextBox.
        DatePickerHelper.PickDateIntoMaskedBox(PhoneTextBox, "")
    End Sub

    Private Sub OnAmountMaskRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    Private Sub OnAmountBoxConfirmed(sender As Object, e As EventArgs)

        ' Opens the same date picker for FaxTextBox.
        DatePickerHelper.PickDateIntoMaskedBox(FaxTextBox, "")
    End Sub

    Private Sub OnEmptyChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub GroupBox12_Paint(sender As Object, e As PaintEventArgs)

    End Sub
End Class
End Namespace
