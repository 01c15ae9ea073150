' Handles several dealer-admin screen tasks. It colors device-grid cells by a wait status read
' from the order grid, and fills the previous-balance labels. It loads a charge history for a date
' range and marks rows that match a reverse-settlement list. It keeps the account grid's column
' widths in a small text file, and saves a group-visibility flag, then announces the change over
' MQTT. Queries are built from resource strings plus quote-escaped database name and site code,
' and are kept in GlobalState.SqlQuery, which each later query overwrites. _columnWidths2 is
' shared state: the reader fills it, the writer saves it and the resize routine applies it.
Option Explicit On
Imports System.Threading
Imports System.Data.SqlClient



Imports System.Data.OleDb
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge
Imports App.Configuration
Imports DatePicking

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reverse-settlement rows from the group charge history load; column 0 of each row holds an ID
    ''' matched against Sql_Unit_ID in the charge history grid.
    ''' </summary>
    Dim _detailTable As DataTable
    ''' <summary>
    ''' Adapter paired with _detailTable for that second query.
    ''' </summary>
    Dim _detailAdapter As SqlClient.SqlDataAdapter

#Region " 기능: 단말기 그리드(장비목록) "

    ''' <summary>
    ''' Colors only column 1 of DealerGrid3. It reads 대기상태 from OrderGrid at the same row index, so
    ''' both grids must list rows in the same order.
    ''' </summary>
    Private Sub OnCellFormattingColorRows(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)

        If DealerGrid3.CurrentCell Is Nothing = True Then
            Exit Sub
        End If

        ' Other columns get the default selection color back, so a status color never spreads past
        ' column 1.
        If e.ColumnIndex <> 1 Then
            e.CellStyle.SelectionBackColor = DealerGrid3.DefaultCellStyle.SelectionBackColor
            Exit Sub
        End If

        If OrderGrid.RowCount = 0 Then
            Exit Sub
        End If

        Dim waitStatus As Integer = 0
        ' A missing column, a row index beyond OrderGrid or a non-numeric value throws here and is
        ' swallowed. waitStatus then stays 0, and the cell gets the status-0 pink.
        Try
            waitStatus = OrderGrid.Rows(e.RowIndex).Cells("대기상태").Value
        Catch ex As Exception
        End Try

        ' Statuses 0, 2, 3, 4 and 5 set the cell's stored back color and copy it into the
        ' selection color, so selecting the row keeps the color visible. Status 1 only changes the
        ' selection color, and any other value leaves the style unchanged.
        Select Case waitStatus
            Case 0
                DealerGrid3.Rows(e.RowIndex).Cells(1).Style.BackColor = Color.FromArgb(255, 192, 192)
                e.CellStyle.SelectionBackColor = DealerGrid3.Rows(e.RowIndex).Cells(1).Style.BackColor
                e.CellStyle.SelectionForeColor = Color.Black

            Case 1
                ' Status 1 shows green when selected only when OrderGrid's first cell holds
                ' exactly this text.
                If OrderGrid.Rows(e.RowIndex).Cells(0).Value.ToString = "서버말입니다." Then
                    e.CellStyle.SelectionBackColor = Color.FromArgb(192, 255, 192)
                    e.CellStyle.SelectionForeColor = Color.Black
                Else
                    e.CellStyle.SelectionBackColor = DealerGrid3.DefaultCellStyle.SelectionBackColor
                End If

            Case 2
                DealerGrid3.Rows(e.RowIndex).Cells(1).Style.BackColor = Color.FromArgb(255, 193, 45)
                e.CellStyle.SelectionBackColor = DealerGrid3.Rows(e.RowIndex).Cells(1).Style.BackColor
                e.CellStyle.SelectionForeColor = Color.Black

            Case 3
                DealerGrid3.Rows(e.RowIndex).Cells(1).Style.BackColor = Color.Cyan
                e.CellStyle.SelectionBackColor = DealerGrid3.Rows(e.RowIndex).Cells(1).Style.BackColor
                e.CellStyle.SelectionForeColor = Color.Black

            Case 4
                DealerGrid3.Rows(e.RowIndex).Cells(1).Style.BackColor = Color.FromArgb(254, 255, 5)
                e.CellStyle.SelectionBackColor = DealerGrid3.Rows(e.RowIndex).Cells(1).Style.BackColor
                e.CellStyle.SelectionForeColor = Color.Black

            Case 5
                DealerGrid3.Rows(e.RowIndex).Cells(1).Style.BackColor = Color.Gainsboro
                e.CellStyle.SelectionBackColor = DealerGrid3.Rows(e.RowIndex).Cells(1).Style.BackColor
                e.CellStyle.SelectionForeColor = Color.Black
        End Select

    End Sub


    ''' <summary>
    ''' From 00:00 to 07:59 it queries the end of the date typed in FirstMaskedTextBox, otherwise
    ''' that date's midnight. For example, at 07:30 the key is the date plus " 23:59:59.0", and at
    ''' 08:00 it is the date plus " 00:00:00.0".
    ''' </summary>
    Public Sub 이전잔액보기()
        Dim sqlCon As New SqlClient.SqlConnection()
        Dim reader As SqlClient.SqlDataReader = Nothing

        Dim sql As String
        Dim strSQL As String
        Dim tTime As String


        Dim i As Integer

        '0 시~ 7시 59분 까지는 전날 잔액을 보여준다.
        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            tTime = FirstMaskedTextBox.Text & " 23:59:59.0"
        Else
            tTime = FirstMaskedTextBox.Text & " 00:00:00.0"
        End If


        ' The inner query is wrapped by resource-string text around the escaped database name. The
        ' reader below expects the result to carry columns named 전잔액 and 예수금.
        sql = "SELECT  TOP 1 Data1,days from tb_channel_day_money WHERE childDealer='" & Replace(tTime, "'", "''") & "'"
        i = 0

        strSQL = ""

        strSQL = StringTable.StringTable.GetResourceString(595504)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(595596) + Replace(GlobalState.DatabaseName, "'", "''") + StringTable.StringTable.GetResourceString(595626) + sql
        strSQL += StringTable.StringTable.GetResourceString(595646)


        ' Cleared first so the labels stay blank when the query returns no row.
        CodeLabel.Text = "" '	as "전잔액"
        TotalLabel2.Text = "" '	as "예수금"


        Call ServerRegistry.Database.GetReader(sqlCon, strSQL, reader)

        ' Only the first row is shown, formatted with thousands separators.
        If reader.Read Then
            CodeLabel.Text = Format(reader.Item("전잔액"), "#,##0")
            TotalLabel2.Text = Format(reader.Item("예수금"), "#,##0")
        End If

        Call ServerRegistry.Database.CloseReader(sqlCon, reader)

    End Sub
#End Region

#Region " 기능: 대리점충전내역 조회 "

    Private Sub OnChargeHistoryCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        대리점충전내역보기()
    End Sub

    ''' <summary>
    ''' Puts the picked date into the start box, then reloads the charge list.
    ''' </summary>
    Private Sub OnStartDateButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Call DatePickerHelper.PickDateIntoMaskedBox(FourthMaskedTextBox, StringTable.StringTable.GetResourceString(595790))

        대리점충전내역보기()

    End Sub


    ''' <summary>
    ''' Same as the start button, but for the end date box.
    ''' </summary>
    Private Sub OnEndDateButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Call DatePickerHelper.PickDateIntoMaskedBox(FifthMaskedTextBox, StringTable.StringTable.GetResourceString(595802))

        대리점충전내역보기()
    End Sub

#End Region


    ''' <summary>
    ''' Loads the charge log into DealerGrid6 and the reverse-settlement log into the
    ''' reverse-settlement grid, then paints the matching charge rows and sums the reverse amounts
    ''' into the selection label.
    ''' </summary>
    Public Sub 대리점_그룹_충전내역보기20160520()

        ' Any failing statement, such as date text that will not convert, is skipped and execution
        ' continues at the next line.
        On Error Resume Next

        If GlobalState.DatabaseName = "" Then
            Exit Sub
        End If

        GetSelectionLabel().Text = ""

        ' Both box texts are converted to dates implicitly.
        Dim FromDate As DateTime = FourthMaskedTextBox.Text
        Dim ToDate As DateTime = FifthMaskedTextBox.Text
        Dim cDateDiff As Integer = DateDiff(DateInterval.Day, FromDate, ToDate)

        ' Ranges over 31 days are cut to one day and written back to the end box. For example, a
        ' start on the 1st and an end 40 days later becomes an end on the 2nd.
        If cDateDiff > 31 Then
            MsgBox("1개월(31일)을넘는 기간은 조회할수없습니다.", MsgBoxStyle.Critical)
            ToDate = DateAdd("d", 1, FromDate)
            Me.FifthMaskedTextBox.Text = ToDate
        Else

        End If


        ' Both start as FromDate, then BuildSuffixedPair overwrites them with the range values
        ' spliced into the filter.
        Dim fr As String = FromDate
        Dim to1 As String = FromDate

        RecordLoader.BuildSuffixedPair(FromDate, ToDate, fr, to1)

        Dim SQL2 As String = ""


        Dim RowID As Integer

        Dim PID As Long


        SQL2 = StringTable.StringTable.GetResourceString(595872) + fr + StringTable.StringTable.GetResourceString(595900) + to1 + StringTable.StringTable.GetResourceString(595938)

        ' When checked, only log rows whose log_String_1 is 대리점정산 are kept. The same filter is
        ' reused for the reverse-settlement query.
        If GetActiveCheckBox5().Checked = True Then
            SQL2 = SQL2 + " and log_String_1='대리점정산'"
        End If

        '정산로그 정보 FROM
        GlobalState.SqlQuery = ""
        GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(596002)
        GlobalState.SqlQuery = GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(596268) + Replace(GlobalState.DatabaseName, "'", "''") + StringTable.StringTable.GetResourceString(596310)
        GlobalState.SqlQuery = GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(596318) + Replace(GlobalState.SiteCode, "'", "''") + StringTable.StringTable.GetResourceString(596350)
        GlobalState.SqlQuery = GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(596358) + SQL2
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(596374)


        ' On failure the query is logged and the method stops, so both grids keep their earlier
        ' data.
        If ServerRegistry.Database.GetDatatable(GlobalState.SqlQuery, _dataAdapter2, _chargeHistoryTable) = False Then
            RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, "전송오류:" & GlobalState.SqlQuery)
            Exit Sub
        Else
        End If

        Dim rowCnt As Integer

        GetDealerGrid6().DataSource = _chargeHistoryTable

        rowCnt = GetDealerGrid6().RowCount()

        ' The count is shown even when it is zero.
        GetStatusLabel10().Text = "거래건수:" & rowCnt
        If rowCnt < 1 Then
            Exit Sub
        End If

        ' The formatting and width steps assume at least seven columns in the result.
        GetDealerGrid6().Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6().Columns(3).DefaultCellStyle.Format = "N0"
        GetDealerGrid6().Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6().Columns(4).DefaultCellStyle.Format = "N0"

        GetDealerGrid6().Columns(0).Width = 100
        GetDealerGrid6().Columns(1).Width = 180
        GetDealerGrid6().Columns(2).Width = 80
        GetDealerGrid6().Columns(3).Width = 80
        GetDealerGrid6().Columns(4).Width = 80
        GetDealerGrid6().Columns(5).Width = 150
        GetDealerGrid6().Columns(6).Width = 100

        GetDealerGrid6().Columns(StringTable.StringTable.GetResourceString(596500)).Visible = False
        GetDealerGrid6().Columns(StringTable.StringTable.GetResourceString(596514)).Visible = False

        Dim i, ii As Integer
        ' Rows whose Sql_Unit_STATUS is 1 get yellow across their first seven cells.
        For i = 0 To GetDealerGrid6().RowCount - 1
            If GetDealerGrid6().Rows(i).Cells("Sql_Unit_STATUS").Value = 1 Then
                For ii = 0 To 6
                    GetDealerGrid6().Rows(i).Cells(ii).Style.BackColor = Color.Yellow
                Next
            End If
        Next


        '역정산 대리점 입금내역
        GlobalState.SqlQuery = ""
        ' Filtered by the same date range and checkbox condition, but with no site code part.
        GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(596536)
        GlobalState.SqlQuery = GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(596716) + Replace(GlobalState.DatabaseName, "'", "''") + StringTable.StringTable.GetResourceString(596752)
        GlobalState.SqlQuery = GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(596760) + SQL2
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(596776)

        If ServerRegistry.Database.GetDatatable(GlobalState.SqlQuery, _detailAdapter, _detailTable) = False Then
            RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, "전송오류:" & GlobalState.SqlQuery)
            Exit Sub
        End If

        GetReverseSettlementGrid().DataSource = _detailTable


        ' With no reverse rows the summary label stays empty, because it was cleared at the start.
        If GetReverseSettlementGrid().RowCount < 1 Then
            Exit Sub
        End If

        '역정산 금액 뿌리기
        Dim lblSumCnt As Integer = 0
        Dim lblSum As Long = 0
        PID = 0

        ' Every reverse row is counted and its Log_String_17 is added through Val, so non-numeric
        ' text adds 0. A positive ID paints the first charge row with the same Sql_Unit_ID light
        ' red across all columns, over any yellow.
        For i = 0 To GetReverseSettlementGrid().RowCount - 1

            PID = GetReverseSettlementGrid().Rows(i).Cells(0).Value
            lblSumCnt = lblSumCnt + 1
            lblSum = lblSum + Val(GetReverseSettlementGrid().Rows(i).Cells("Log_String_17").Value.ToString)

            If (PID) > 0 Then '행에 조건 입력
                For ii = 0 To GetDealerGrid6().RowCount - 1
                    If GetDealerGrid6().Rows(ii).Cells("Sql_Unit_ID").Value = PID Then
                        For RowID = 0 To GetDealerGrid6().Columns.Count - 1

                            GetDealerGrid6().Rows(ii).Cells(RowID).Style.BackColor = Color.FromArgb(255, 128, 128)
                        Next

                        Exit For
                    End If
                Next


            End If

        Next

        ' For example, amounts 1000, 2500 and 500 give "총3건, 총금액:4,000", followed by the resource
        ' suffix.
        GetSelectionLabel().Text = "총" + Format(lblSumCnt, "#,##0") + "건, 총금액:" + Format(lblSum, "#,##0") + StringTable.StringTable.GetResourceString(596924)

    End Sub

#Region " Function: dbg전표보기size조정 "

    ''' <summary>
    ''' Applies stored widths to columns 0–34 of the account grid. Any stored width under 20 is
    ''' replaced by 100, both in the array and on the grid.
    ''' </summary>
    Public Sub dbg전표보기size조정()

        On Error Resume Next
        '전체그리드size조정
        Dim idx As Integer

        ' Does nothing until the form flags itself ready.
        If _isReady = False Then
            Exit Sub
        End If


        For idx = 0 To 34
            If _columnWidths2(idx) < 20 Then
                _columnWidths2(idx) = 100
            End If
            GetAccountGrid().Columns(idx).Width = _columnWidths2(idx)
            ' The named column is narrowed to width 1 on every pass, which keeps it practically
            ' out of view.
            GetAccountGrid().Columns(StringTable.StringTable.GetResourceString(596932)).Width = 1
        Next
    End Sub

#End Region

#Region " Function: GridSize읽어오기 "


    ''' <summary>
    ''' Reads 36 values from the ini file beside the program. Slot 35 is a marker: unless it equals
    ''' 160523, defaults are set for columns 0–14 and the file is rewritten. A missing or short file
    ''' fails the reads silently and also ends in the defaults.
    ''' </summary>
    Public Sub GridSize읽어오기()

        On Error Resume Next

        FileOpen(1, My.Application.Info.DirectoryPath + "\" + "_DBGrid3Size.ini", OpenMode.Input)

        Dim i As Integer

        For i = 0 To 35
            Input(1, _columnWidths2(i))
        Next
        If _columnWidths2(35) <> 160523 Then

            _columnWidths2(35) = 160523

            _columnWidths2(0) = 112
            _columnWidths2(1) = 80
            _columnWidths2(2) = 100
            _columnWidths2(3) = 60
            _columnWidths2(4) = 59
            _columnWidths2(5) = 84
            _columnWidths2(6) = 200
            _columnWidths2(7) = 55
            _columnWidths2(8) = 575
            _columnWidths2(9) = 333
            _columnWidths2(10) = 244
            _columnWidths2(11) = 100
            _columnWidths2(12) = 100
            _columnWidths2(13) = 100
            _columnWidths2(14) = 100

            ' The input handle is closed first, because the save reopens the same file number 1
            ' for output.
            FileClose(1)
            GridSize저장하기()

        End If
        FileClose(1)

    End Sub
#End Region
#Region " Function:  GridSize저장하기"

    ''' <summary>
    ''' Writes all 36 slots, marker included, in the comma-separated form that Input reads back in
    ''' the loader.
    ''' </summary>
    Public Sub GridSize저장하기()

        On Error Resume Next

        FileOpen(1, My.Application.Info.DirectoryPath + "\" + "_DBGrid3Size.ini", OpenMode.Output)

        Dim i As Integer
        For i = 0 To 35
            Write(1, _columnWidths2(i))
        Next
        FileClose(1)

    End Sub

#End Region


    ''' <summary>
    ''' Stores the checkbox as 1 or 0. Only when GroupStatus is "0" is the flag written to the
    ''' database and announced.
    ''' </summary>
    Public Sub 그룹사용여부저장()

        If GetCheckBoxTwelve().Checked = True Then
            GlobalState.GroupShowFlag = 1
        Else
            GlobalState.GroupShowFlag = 0
        End If

        ' 그룹,대리점
        If GlobalState.GroupStatus = "0" Then

            GlobalState.SqlQuery = ""
            GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(597046)
            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(597086) & CStr(GlobalState.GroupShowFlag)
            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(597118) & Replace(GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(597152)

            ' A result of -1 counts as failure: the query is logged and no announcement is sent.
            If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlQuery) = -1 Then
                RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, "전송오류:" & GlobalState.SqlQuery)
                Exit Sub
            Else
            End If
            Call 대리점_그룹변경PUSH()

        Else

        End If

    End Sub

    ''' <summary>
    ''' Tries to connect to MQTT up to six times with one-second pauses, which can block the caller
    ''' for about six seconds. It then publishes to a topic built from the client ID, with a payload
    ''' holding the client ID and the current time.
    ''' </summary>
    Public Sub 대리점_그룹변경PUSH()

        Dim SQL_GROUP_PULL As String
        Dim SQL_GROUP_PULL_D As String
        Dim scH As SqlConnection
        Dim reader As SqlDataReader = Nothing

        scH = New SqlConnection()

        On Error Resume Next
        Dim DBDATE As String = Format(Now, "yyyy-MM-dd HH:mm:ss")

        Dim rProc_Count As Integer = 0

        For rProc_Count = 0 To 5
            If MqttService.EnsureConnected() Then
                Exit For
            Else
                System.Threading.Thread.Sleep(1000)
            End If
        Next
        SQL_GROUP_PULL = "P0503_33_V1" & CStr(GlobalState.ClientId)
        SQL_GROUP_PULL_D = StringTable.StringTable.GetResourceString(597224) & CStr(GlobalState.ClientId) & StringTable.StringTable.GetResourceString(597244) & DBDATE & StringTable.StringTable.GetResourceString(597256)

        ' Runs whether or not the connection attempts succeeded, since errors here are skipped.
        MqttService.Publish(SQL_GROUP_PULL, SQL_GROUP_PULL_D)

        Call ServerRegistry.Database.CloseReader(scH, reader)

    End Sub


End Class
End Namespace
