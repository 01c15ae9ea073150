' Charges one or more drivers selected in a grid, after checking the amount, the selection and a
' password, then records each charge and sends a notice. ChargeClick validates the input, sets the
' global mode flag g_대표노드신규전송, and hands off to one of two loops. Each loop copies a selected
' row's driver id into _lastFilterText, which the per-driver routines read as the current driver.
' 가불_충전하기20160805 logs the entry and sets g_자동작동신규 before calling 공지신규전송_0상점_1기사, which inserts a
' notice row and then publishes an MQTT message. 기사읽어오기 rebuilds the driver grid with per-driver
' amounts taken from two other grids.
Imports AppGlobals.GlobalState
Imports DataAccess2
Imports App.Configuration
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    Private Sub ChargeClick(sender As Object, e As EventArgs) Handles ChargeButton.Click
        Dim dAmount As Long = 0
        ' Val reads only the leading numeric part of the text, so text that does not start with a
        ' number gives 0 and is rejected below.
        dAmount = Val(GetAmountInput().TextNoComma)
        If dAmount = 0 Then
            MsgBox("체크할 금액을 입력하십시오...", vbCritical)
            Exit Sub
        End If

        ' A charge needs both a current driver id and a driver shown in the label; if either is
        ' empty, nothing is charged.
        If _lastFilterText = "" Or GetDriverIdLabel().Text = "" Then
            MsgBox("기사아이디 또는 충전분류를 선택해 주세요...", vbCritical)
            Exit Sub
        End If

        ' Both globals keep their values between clicks, so they are reset before each count.
        g_선택된갯수 = 0
        g_대표노드신규전송 = 0

        For i As Integer = 0 To GetDriverGrid().RowCount - 1
            If GetDriverGrid().Rows(i).Selected = True Then
                g_선택된갯수 = g_선택된갯수 + 1
            End If
        Next

        ' With several rows selected, the mode is 4 for a sales charge by a representative driver
        ' and 2 otherwise. With one or no row it is 4 in that same case and stays 0 otherwise.
        If g_선택된갯수 > 1 Then
            If GetPeriodComboBox().Text = "매출로 인한 충전" Then
                If gb_대표기사 = 1 Then
                    g_대표노드신규전송 = 4    '매출로 인한 충전(대표기사)
                Else
                    g_대표노드신규전송 = 2
                End If
            Else
                g_대표노드신규전송 = 2
            End If

            ' Answering No ends the click before the password prompt, so nothing is charged.
            If MsgBox("체크한 기사로 각각 충전 하시겠습니까?", vbYesNo) = vbYes Then

            Else
                Exit Sub
            End If
        Else
            If GetPeriodComboBox().Text = "매출로 인한 충전" Then
                If gb_대표기사 = 1 Then
                    g_대표노드신규전송 = 4    '매출로 인한 충전(대표기사)
                End If
            End If
        End If

        ' gb_PW is cleared first, so a value left from an earlier prompt cannot pass the check
        ' below.
        gb_PW = ""

        frm_사용자암호입력.ShowDialog()
        ' A representative driver is always checked against g_대표노드암호. Otherwise a representative
        ' node uses g_대리점노드암호 and any other node uses g_차단암호. A mismatch clears the amount and
        ' stops.
        If gb_대표노드 = True Then
            If gb_대표기사 = 1 Then
                If gb_PW = g_대표노드암호 Then

                Else
                    MsgBox("암호가 맞지 않습니다. 변경후 다시입력하십시오...", vbCritical)
                    GetAmountInput().Text = ""
                    Exit Sub
                End If
            Else
                If gb_PW = g_대리점노드암호 Then

                Else
                    MsgBox("암호가 맞지 않습니다. 변경후 다시입력하십시오...", vbCritical)
                    GetAmountInput().Text = ""
                    Exit Sub
                End If
            End If
        Else
            If gb_대표기사 = 1 Then
                If gb_PW = g_대표노드암호 Then

                Else
                    MsgBox("암호가 맞지 않습니다. 변경후 다시입력하십시오...", vbCritical)
                    GetAmountInput().Text = ""
                    Exit Sub
                End If
            Else
                If gb_PW = g_차단암호 Then

                Else
                    MsgBox("암호가 맞지 않습니다. 변경후 다시입력하십시오...", vbCritical)
                    GetAmountInput().Text = ""
                    Exit Sub
                End If
            End If
        End If

        ' The same combo text that chose the mode picks the routine: a sales charge or an advance
        ' charge.
        If GetPeriodComboBox().Text = "매출로 인한 충전" Then
            기사_선택된기사_충전하기_선택20160805()
        Else
            기사_선택된기사_가불_충전하기_선택20160805()
        End If
    End Sub

    Public Sub 기사_선택된기사_충전하기_선택20160805()
        ' Each selected row's id goes into _lastFilterText before the per-driver routine runs,
        ' because that routine charges whichever driver _lastFilterText names.
        For i = 0 To GetDriverGrid().RowCount - 1
            If GetDriverGrid().Rows(i).Selected = True Then
                _lastFilterText = GetDriverGrid().Rows(i).Cells(0).Value.ToString
                기사금액충전하기_201608()
            End If
        Next

        ' After all rows are charged, the form is reloaded and only the last charged driver is
        ' selected again and scrolled into view.
        GetAmountInput().Text = ""
        기본내용읽기()

        GetDriverGrid().ClearSelection()

        If GetDriverGrid().RowCount > 0 Then
            For i = 0 To GetDriverGrid().RowCount - 1
                If GetDriverGrid().Rows(i).Cells(0).Value.ToString = _lastFilterText Then
                    GetDriverGrid().Rows(i).Selected = True
                    GetDriverGrid().FirstDisplayedScrollingRowIndex = i
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Public Sub 기사_선택된기사_가불_충전하기_선택20160805()
        ' Same flow as the sales version, but each selected driver gets an advance charge.
        For i = 0 To GetDriverGrid().RowCount - 1
            If GetDriverGrid().Rows(i).Selected = True Then
                _lastFilterText = GetDriverGrid().Rows(i).Cells(0).Value.ToString
                가불_충전하기20160805()
            End If
        Next

        GetAmountInput().Text = ""
        기본내용읽기()

        GetDriverGrid().ClearSelection()

        If GetDriverGrid().RowCount > 0 Then
            For i = 0 To GetDriverGrid().RowCount - 1
                If GetDriverGrid().Rows(i).Cells(0).Value.ToString = _lastFilterText Then
                    GetDriverGrid().Rows(i).Selected = True
                    GetDriverGrid().FirstDisplayedScrollingRowIndex = i
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills the driver grid from the driver table and adds the matching amount columns from the
    ''' history and report grids.
    ''' </summary>
    Public Sub 기사읽어오기()
        Dim iRow As Integer
        Dim lCsum As Long = 0
        Dim lH_Sum As Long = 0
        Dim lAmount As Long = 0
        Dim lAmount_p As Long = 0

        ' Any runtime error below is skipped, and execution goes on with the next statement.
        On Error Resume Next

        Dim strCode As String = ""
        If gb_대표노드 = True Then
            ' On a representative node the query also filters by 대표코드, inside the same parentheses
            ' as the branch code.
            strCode = " and 대표코드='" & g_대표코드 & "'"
        End If

        Dim strSQL As String
        strSQL = "select 상호, 금액, 포인트누적 from 기사등록 where 삭제='0' and (지사코드='" & DatabaseName & "'" & strCode & ") order by 상호"
        strSQL = strSQL & " ;"

        If ServerRegistry.Database.GetDatatable(strSQL, _chargeAdapter, _chargeTable) = False Then
            MessageBox.Show("기사 조회 실패...")
            Exit Sub
        End If

        GetHistoryGrid2().DataSource = _chargeTable
        iRow = GetHistoryGrid2().RowCount
        ' With no rows, the driver grid and the point label are left as they were.
        If iRow < 1 Then
            Exit Sub
        End If

        GetDriverGrid().Columns(0).Width = 100
        GetDriverGrid().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDriverGrid().Columns(1).Width = 90
        GetDriverGrid().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDriverGrid().Columns(1).DefaultCellStyle.Format = "#,##0"
        GetDriverGrid().Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDriverGrid().Columns(2).DefaultCellStyle.Format = "#,##0"

        ' The driver grid gets one row per loaded record. The cells are then filled by position
        ' from HistoryGrid2.
        GetDriverGrid().RowCount = iRow


        Dim strUserID As String = ""

        For row As Integer = 0 To GetHistoryGrid2().RowCount - 1
            strUserID = GetHistoryGrid2().Rows(row).Cells("ID").Value.ToString
            GetDriverGrid().Rows(row).Cells(0).Value = strUserID

            ' The amounts are reset for each row, so a driver with no match adds 0 and keeps empty
            ' cells.
            lAmount = 0
            lAmount_p = 0
            If GetHistoryGrid().RowCount > 0 Then
                For k As Integer = 0 To GetHistoryGrid().RowCount - 1
                    ' Only the first matching row is used, because of Exit For.
                    If strUserID = GetHistoryGrid().Rows(k).Cells(0).Value.ToString Then
                        lAmount = GetHistoryGrid().Rows(k).Cells(1).Value

                        GetDriverGrid().Rows(row).Cells(1).Value = lAmount

                        Exit For
                    End If
                Next
            End If
            If GetReportGrid().RowCount > 0 Then
                For k As Integer = 0 To GetReportGrid().RowCount - 1
                    If strUserID = GetReportGrid().Rows(k).Cells(0).Value.ToString Then
                        lAmount_p = GetReportGrid().Rows(k).Cells(1).Value

                        GetDriverGrid().Rows(row).Cells(2).Value = lAmount_p

                        Exit For
                    End If
                Next
            End If

            ' For example, driver A with 5,000 in history and 300 in report, plus driver B with no
            ' matches, gives sums of 5,000 and 300.
            lCsum = lCsum + lAmount
            lH_Sum = lH_Sum + lAmount_p
        Next

        ' The two sums are separated by " / ". "#,##0" shows zero as "0", so 12000
        ' and 0 give "12,000 / 0".
        GetPointLabel().Text = Format(lCsum, "#,##0") & " / " & Format(lH_Sum, "#,##0")

    End Sub

    Public Sub 가불_충전하기20160805()
        Dim lAmount As Long = 0
        Dim strNT As String

        ' The amount is checked again here, because this public routine can run without
        ' ChargeClick.
        lAmount = Val(GetAmountInput().TextNoComma)
        If lAmount = 0 Then
            MsgBox("충전금액을 입력하십시오...", vbCritical)
            Exit Sub
        End If
        strNT = "가불충전_" & GetChargeReasonBox().Text


        Dim lPoint As Long
        lPoint = 0

        ' The point value is always 0 for an advance charge. The entry is written for the driver
        ' in _lastFilterText.
        RecordLoader.InsertLogEntry(lAmount, "일반충전", lPoint, strNT, DatabaseName, _lastFilterText)

        Dim sT As String = ""
        ' A negative amount is worded as a cancellation. For example, -30000 gives "기사 가불금액 취소하기
        ' -30,000가불충전_…".
        If lAmount < 0 Then
            sT = "기사 가불금액 취소하기 " & Format(lAmount, "#,##0") & strNT
        Else
            sT = "기사 가불금액 충전하기 " & Format(lAmount, "#,##0") & strNT
        End If

        ' Setting this flag to 1 makes the notice insert write '자동'. The flag is not reset in this
        ' code.
        g_자동작동신규 = 1
        공지신규전송_0상점_1기사(_lastFilterText, sT)

    End Sub

    ''' <summary>
    ''' Inserts a notice row for the given driver or shop id and, only if the insert does not return
    ''' -1, publishes a message stamped with the same time.
    ''' </summary>
    Public Sub 공지신규전송_0상점_1기사(ByVal s기사상점구분 As String, ByVal s전송내용 As String)
        Dim strText As String
        Dim strSQL As String
        Dim strT As String
        Dim strToken As String
        Dim strTopic As String

        ' One timestamp is used for both the inserted row and the published text.
        Dim sCurrentTime As String = ServerRegistry.Database.GetSqlDateTime

        strSQL = ""
        strSQL = strSQL & " insert into 공지사항"
        strSQL = strSQL & " (구분, 등록일, 읽음)"
        strSQL = strSQL & " values "

        strT = ""
        ' The representative code is filled in only on a representative node; otherwise it is an
        ' empty string.
        If gb_대표노드 = True Then
            strT = g_대표코드
        End If
        ' The two branches differ only in the ninth value: empty when the flag is 0, and '자동'
        ' otherwise.
        If g_자동작동신규 = 0 Then
            strSQL = strSQL & " ( '" & sCurrentTime & "',"
            strSQL = strSQL & " '" & DatabaseName & "', '', '', '', '',"
            ' Single quotes are doubled so the id and content stay inside their SQL string
            ' literals.
            strSQL = strSQL & " '" & Replace(Trim(s기사상점구분), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(s전송내용, "'", "''") & "',"
            strSQL = strSQL & " '',"
            strSQL = strSQL & " '', '', '', '', '', '',"
            strSQL = strSQL & " '" & strT & "',"
            strSQL = strSQL & " '" & DatabaseName & "'"
            strSQL = strSQL & ")"
        Else
            strSQL = strSQL & " ( '" & sCurrentTime & "',"
            strSQL = strSQL & " '" & DatabaseName & "', '', '', '', '',"
            strSQL = strSQL & " '" & Replace(Trim(s기사상점구분), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(s전송내용, "'", "''") & "',"
            strSQL = strSQL & " '자동',"
            strSQL = strSQL & " '', '', '', '', '', '',"
            strSQL = strSQL & " '" & strT & "',"
            strSQL = strSQL & " '" & DatabaseName & "'"
            strSQL = strSQL & ")"
        End If
        ' When the insert fails, the notification below is not sent.
        If ServerRegistry.Database.ExecuteSQL(strSQL) = -1 Then
            Exit Sub
        Else

        End If

        Dim rd As SqlClient.SqlDataReader
        rd = Nothing
        Dim conn As New SqlClient.SqlConnection

        On Error Resume Next

        ' Str puts a leading space before a non-negative number, so Trim is needed; for example,
        ' 5000 becomes " 5000" and then "5000".
        strToken = Trim(Str(g서버포트번호))

        Dim i As Integer = 0
        ' The loop runs at most six connect attempts and sleeps one second after each failure.
        ' This can block the caller for about six seconds.
        Do
            If MqttService.TryConnect() Then
                Exit Do
            End If
            System.Threading.Thread.Sleep(1000)
            i = i + 1
        Loop While i <= 5

        strTopic = "" & strToken
        strText = "" & strToken & "" & sCurrentTime & ""
        ' The publish runs whether or not a connection was made. Any error it raises is skipped by
        ' On Error Resume Next.
        MqttService.Publish(strTopic, strText)

        ServerRegistry.Database.CloseReader(conn, rd)

    End Sub

End Class
End Namespace
