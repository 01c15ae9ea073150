' Assigns the selected slip to a driver, works out the driver's call amount, and saves the driver
' grid's column widths. 기사배정하기_20230626 checks the slip, fills _rowValues with status, times and
' notes, and loads balances through ReportBuilder. It then gets the call amount from
' 해당_기사배정금액_계산하기20190901, checks balances, writes the slip and notifies. The multi-select path
' loads each selected row into shared form fields and routes it by DriverCount. Column widths go
' to and come from Colum_기사명.fls in the application folder.
Imports System.Text.Encoding
Imports CefSharp
Imports System.Net.Mail

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Public Sub 기사배정하기_20230626(I배정종류 As Integer, s기사명 As String, S해당기사_대리점명 As String)

        Dim sSQL As String = ""

        ' Monitoring stays on for the whole assignment. Every exit below sets _isMonitoring back
        ' to False and calls 감시상태변경 again, so any new early Exit Sub must do the same.
        _isMonitoring = True
        감시상태변경()

        If _slipNumber = 0 Then
            MsgBox("선택된 전표번호가 없습니다.", vbCritical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If


        Dim result As Integer

        ' Column 24 is read as a number, and any value above 1 blocks assignment here. Val gives 0
        ' for non-numeric text, so such rows pass.
        result = Val(_rowValues(24))
        If result > 1 Then
            MsgBox("기사 앱을 사용하는 기사님입니다. 다시 배정해 주세요", vbCritical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If


        Dim now3 As String

        ' This single server time serves as the progress time (column 3), the assignment time
        ' (column 20) and the argument to NotifyItems.
        now3 = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2
        FilterGroupBox().Visible = False

        _rowValues(1) = "진행중"
        _rowValues(3) = now3

        RowCopyValues(5) = "" '기사명

        If I배정종류 = 1 Then
            _rowValues(5) = s기사명
        Else
            _rowValues(5) = s기사명
        End If
        ' branchName now holds the assigned driver's name. The multi-select change path compares
        ' against it to refuse reassigning the same driver.
        AppGlobals.GlobalState.branchName = _rowValues(5)

        _rowValues(13) = S해당기사_대리점명
        해당기사_REC_읽어오기_20191010(s기사명, S해당기사_대리점명, ItemNotification.ItemNotifier.SecondaryValue)


        ' Type 1 appends a note with the current user's name and copies originalSlipNo into column
        ' 12. Any other value appends a phone-assignment note and leaves column 12 alone.
        If I배정종류 = 1 Then
            _rowValues(9) = _rowValues(9) & "(" & AppGlobals.GlobalState.currentUserName & " 공지사항 => 기사님)"
            _rowValues(12) = AppGlobals.GlobalState.originalSlipNo
        Else
            _rowValues(9) = _rowValues(9) & "(" & AppGlobals.GlobalState.currentUserName & " 전화로 배정)"
        End If

        ' When RetryCount is 1, only the detail figures are loaded and every balance check below
        ' is skipped. Otherwise the agency counters are loaded and checked first.
        If AppSettings.Defaults.RetryCount = 1 Then
            App.DataAccess.ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, sSQL, s기사명, S해당기사_대리점명, PaymentType)
        Else
            App.DataAccess.ReportBuilder.LoadCounters(_agencyBalance, S해당기사_대리점명, AppGlobals.GlobalState.agencyId, _callBalance)

            대리점_잔액표시_20240923(1)

            ' An agency balance below 1, for example 0, stops the assignment before the driver
            ' figures are read.
            If _agencyBalance < 1 Then
                MsgBox("기사배정이 불가능 합니다.", vbCritical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If

            ' This check applies only while the b출금후잔액있을때만배정가능 flag is set.
            If AppGlobals.GlobalState.b출금후잔액있을때만배정가능 = True And _callBalance < 1 Then
                MsgBox("출금후 잔액이 배달요금 차감을 할 수 없는 금액 입니다." & vbCrLf & "강제배차처리 해야합니다.", vbCritical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If

            App.DataAccess.ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, sSQL, s기사명, S해당기사_대리점명, PaymentType)
        End If

        해당_기사배정금액_계산하기20190901(PaymentType, _commissionAmount, _baseAmount, RowIntValueThree, CallCount, _secondaryCount, _secondaryAmount, _commissionRate)

        AppGlobals.GlobalState.Chuls = sSQL
        _rowValues(19) = AppGlobals.GlobalState.Chuls


        If AppSettings.Defaults.RetryCount = 1 Then


        Else

            ' A driver balance that covers _commissionAmount passes. A shortfall blocks assignment
            ' only when 할증요율모드 is 0.
            If _balanceAmount3 >= _commissionAmount Then


            Else

                If AppGlobals.GlobalState.할증요율모드 = 0 Then
                    MsgBox("해당 전표를 배정 할려면 기사님께서 할증요율을 설정 해놔야 배정 가능합니다." & vbCrLf _
                           & "기사님께 요청하여 할증요율 설정 후 배정하시기 바랍니다." & vbCrLf _
                           , vbCritical)
                    _isMonitoring = False
                    감시상태변경()
                    Exit Sub
                End If


            End If

        End If

        If AppSettings.Defaults.RetryCount = 1 Then
        Else
            ' The agency balance must be at least 대리점최소잔액. For example, with a minimum of 1000, a
            ' balance of 999 stops here.
            If _agencyBalance >= AppGlobals.GlobalState.대리점최소잔액 Then
            Else
                MsgBox("해당 전표를 배정 할려면 대리점님께서 할증요율을 설정 해놔야 배정 가능합니다." & vbCrLf _
                , vbCritical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If
        End If

        ' These status columns must be filled before 전표내용변경20191010 writes the row.
        _rowValues(11) = "배정"
        _rowValues(20) = now3
        _rowValues(21) = "030"
        _rowValues(22) = "기사배정"

        AppGlobals.GlobalState.BaejungType = 1
        AppGlobals.GlobalState.retryCount = 1

        Dim nowTIme As String = ScriptTools.Helpers.FormatCurrentTimestamp()

        ' The timestamp is read as "yyyy-MM-dd HH:mm…", so Mid 12,5 yields HH:mm. Between 00:00
        ' and 06:00, _dayDifference counts the days from the receipt date to now; a slip received
        ' the previous day gives 1.
        If Mid$(nowTIme, 12, 5) >= "00:00" And Mid$(nowTIme, 12, 5) < "06:00" Then

            Dim strNowDAte As String = Format(GetAccountGrid().Rows(AppGlobals.GlobalState.selectedRowIndex).Cells("접수시간").Value, "yyyy-MM-dd")

            _dayDifference = DateDiff("d", strNowDAte, nowTIme)

        End If

        ' Only a successful slip update resets Call_State.realTime, withdraws the charge and
        ' notifies. On failure, 부분전표가들어왔을경우처리 and the monitoring reset still run.
        If 전표내용변경20191010("기사배정") = True Then

            DataAccess2.ServerRegistry.Server01.ExecuteSQL("update Call_State set realTime= 0")

            충전금액출금하기()

            ItemNotification.ItemNotifier.NotifyItems(now3)

        Else

            MsgBox("전표 변경실패, 전산팀 문의 요망", vbCritical)

        End If


        부분전표가들어왔을경우처리()

        _isMonitoring = False
        감시상태변경()

    End Sub
    ''' <summary>
    ''' Only L_기사콜금액 is ByRef, so it is the sole output. A non-empty 고객요금CALLSIGN for the slip wins
    ''' first. Otherwise type 1 takes L_배달차감금액 as is, and other types use either a fixed deduction
    ''' or a percentage of L_배달요금. In the caller, CallCount fills I_배달차감유형 and _commissionRate fills
    ''' L_배달요금.
    ''' </summary>
    Public Sub 해당_기사배정금액_계산하기20190901(i_상점회원비회원여부 As Integer, ByRef L_기사콜금액 As Long, L_배달차감금액 As Long, I_전표종류 As Integer, I_배달차감유형 As Integer, I_퀵차감유형 As Integer, L_퀵차감금액 As Long, L_배달요금 As Long)

        Dim sSQL As String = ""
        Dim dr1 As SqlClient.SqlDataReader = Nothing
        Dim ncallNo As Long

        Dim con1 As New SqlClient.SqlConnection

        sSQL = sSQL & " SELECT 고객요금CALLSIGN "
        sSQL = sSQL & " FROM 고객정보 "
        sSQL = sSQL & " WHERE "
        sSQL = sSQL & " 고객전화1 <>'' "
        sSQL = sSQL & " AND 고객요금CALLSIGN <> '' "
        sSQL = sSQL & " AND 고객요금CALLSIGN IS NOT NULL "
        sSQL = sSQL & " AND 콜번호 = " & _slipNumber & " "
        sSQL = sSQL & " AND "
        sSQL = sSQL & " 지사명 <> '' "
        sSQL = sSQL & " ORDER BY "
        sSQL = sSQL & " 고객요금CALLSIGN DESC "

        ncallNo = 0
        ' The "0" prefix makes an empty result parse as 0. Text that is not a non-negative integer
        ' makes Long.Parse throw.
        ncallNo = Long.Parse("0" & DataAccess2.ServerRegistry.Server01.GetOneValue(sSQL))

        If ncallNo > 0 Then
            L_기사콜금액 = ncallNo
        Else

            If i_상점회원비회원여부 = 1 Then '비회원 새로나온것에 대해서만 적용
                L_기사콜금액 = L_배달차감금액
            Else

                If I_전표종류 = 0 Then '배달

                    If I_배달차감유형 = 0 Then '배달차감이 %가 아니면
                        L_기사콜금액 = L_배달차감금액
                    Else
                        ' Int floors the result. A fee of 5000 with a 10 percent deduction gives
                        ' Int(5000*10/100) = 500, and 3 percent of 1250 gives Int(37.5) = 37.
                        L_기사콜금액 = Int(L_배달요금 * L_배달차감금액 / 100)
                    End If
                Else

                    If I_퀵차감유형 = 0 Then '퀵차감이 %가 아니면
                        L_기사콜금액 = L_퀵차감금액
                    Else
                        L_기사콜금액 = Int(L_배달요금 * L_퀵차감금액 / 100)
                    End If

                End If

            End If

        End If

    End Sub
    Public Sub 다중강제배차처리하기()

        Dim dbMode As Integer
        Dim vChkNumber As Integer
        Dim lRec As Long
        Dim sSQL As String = ""

        ' rowIndex is the position within SelectedRows. The loader copies that row into shared
        ' fields such as _slipNumber and DriverCount, which the handler then reads.
        For rowIndex As Integer = 0 To GetAccountGrid().SelectedRows.Count - 1

            선택라인자료_변수로_옮기기_20150526(rowIndex)

            ' Val of text such as "배달" is 0, so those rows pass on to the Select Case below.
            If Val(DriverCount) >= 2 Then
                Continue For
            End If

            선택된전표_자료전달후_다중선택_기사배정_내용처리하기()

        Next

    End Sub
    Public Sub 선택된전표_자료전달후_다중선택_기사배정_내용처리하기()
        Dim dbMode As Integer
        Dim s선택기사명 As String = ""

        dbMode = 2

        Dim now3 As String
        Dim value As String

        dbMode = 2

        ' _assignSucceeded reports to the caller whether this slip was handled.
        If _slipNumber = 0 Then

            Beep()
            _assignSucceeded = False
            Return

        End If


        Select Case DriverCount

            Case "배달", "퀵"


                Dim 선택된배달_콜금액 As String = DataAccess2.ServerRegistry.Server01.GetOneValue("SELECT 배달요금차감기사콜금액 FROM 전표입력 WHERE 콜센터KEY = " & _slipNumber & " ")

                ' Only slips whose stored 배달요금차감기사콜금액 is exactly the string "000" are assigned.
                If 선택된배달_콜금액 <> "000" Then
                    _assignSucceeded = False
                    Return
                End If

                ' The driver comes from DealerGrid3's current row, so every selected slip goes to
                ' the same driver.
                s선택기사명 = DealerGrid3.CurrentRow.Cells("기사명").Value.ToString
                _defaultAgentCode = DealerGrid3.CurrentRow.Cells(5).Value.ToString

                기사배정하기_다중선택_2023_0626(dbMode, s선택기사명)

                now3 = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2
                ItemNotification.ItemNotifier.NotifyItems(now3)
                부분전표가들어왔을경우처리()
                _isMonitoring = False
                감시상태변경()

            Case "복화", "5"

                s선택기사명 = DealerGrid3.CurrentRow.Cells("기사명").Value.ToString

                AppGlobals.GlobalState.selectedDriverName = s선택기사명

                _defaultAgentCode = DealerGrid3.CurrentRow.Cells(5).Value.ToString

                AppGlobals.GlobalState.selectedAgentCode = _defaultAgentCode

                value = DataAccess2.ServerRegistry.Server01.GetOneValue("select 기사명  FROM 전표입력 WHERE  콜센터KEY =  " & _slipNumber & " and ((전표상태 = '배정'  )  OR (전표상태 = '배차'  )) ")


                ' This is skipped when the slip is already 배정 or 배차 to the chosen driver. An empty
                ' lookup result does not match a real name.
                If s선택기사명 = value Then

                    _assignSucceeded = False
                    Return

                End If


                If AppGlobals.GlobalState.branchName = s선택기사명 Then
                    '현 기사
                    Beep()
                    _assignSucceeded = False
                    Return

                End If

                dbMode = 2
                기사변경하기_다중전표선택_기사변경_20150527(dbMode, s선택기사명)


            ' Unrecognised kinds only beep and leave _assignSucceeded as it was.
            Case Else

                Beep()

        End Select

    End Sub
    Public Sub dbg기사명_colums크기_읽어오기_20240607()
        ' With Resume Next, a missing or short file leaves the widths unchanged. Any width still 0
        ' falls back to 60, 140 or 100.
        On Error Resume Next
        '사이즈 줄였다 늘였다하면서 컬러 헤드가 깨질 수 있음....

        FileOpen(1, My.Application.Info.DirectoryPath & "\Colum_기사명.fls", OpenMode.Input)

        Input(1, AppGlobals.GlobalState.driverNameColumnWidth1)
        Input(1, AppGlobals.GlobalState.driverNameColumnWidth2)
        Input(1, AppGlobals.GlobalState.driverNameColumnWidth3)

        FileClose(1)

        If AppGlobals.GlobalState.driverNameColumnWidth1 = 0 Then
            AppGlobals.GlobalState.driverNameColumnWidth1 = 60
        End If

        If AppGlobals.GlobalState.driverNameColumnWidth2 = 0 Then
            AppGlobals.GlobalState.driverNameColumnWidth2 = 140
        End If


        If AppGlobals.GlobalState.driverNameColumnWidth3 = 0 Then
            AppGlobals.GlobalState.driverNameColumnWidth3 = 100
        End If

        ' Saving straight after reading writes the resolved values back, which creates the file if
        ' it was missing.
        dbg기사명_colums크기_저장하기_20240607()

    End Sub
    Public Sub dbg기사명_colums크기_저장하기_20240607()
        On Error Resume Next
        ' While SkipColumnResize is set, nothing is written, so width events raised during loading
        ' do not overwrite the file.
        If SkipColumnResize = True Then '프로그램이 로딩중일경우 proc이벤트 설정 취소

            Exit Sub

        End If

        ' Output mode replaces the file. Write stores the three widths in the order that Input
        ' reads them back.
        FileOpen(1, My.Application.Info.DirectoryPath & "\Colum_기사명.fls", OpenMode.Output)
        Write(1, AppGlobals.GlobalState.driverNameColumnWidth1)
        Write(1, AppGlobals.GlobalState.driverNameColumnWidth2)
        Write(1, AppGlobals.GlobalState.driverNameColumnWidth3)
        FileClose(1)

    End Sub
    Private Sub OnColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)

        On Error Resume Next
        ' A header-level event with a negative index is ignored. Any real column change stores the
        ' first three columns together.
        If e.Column.Index < 0 Then
            Exit Sub
        End If

        If SkipColumnResize = True Then '프로그램이 로딩중일경우 proc이벤트 설정 취소
            Exit Sub
        End If

        AppGlobals.GlobalState.driverNameColumnWidth1 = DealerGrid3.Columns.Item(0).Width
        AppGlobals.GlobalState.driverNameColumnWidth2 = DealerGrid3.Columns.Item(1).Width
        AppGlobals.GlobalState.driverNameColumnWidth3 = DealerGrid3.Columns.Item(2).Width

        dbg기사명_colums크기_저장하기_20240607()

    End Sub
    Private Sub OnPaymentTypeChanged(sender As Object, e As EventArgs)

        ' sender is used late-bound, so any control with a Text property can raise this.
        Dim paymentText As String = sender.Text

        결제방식_선결로변경(paymentText)

    End Sub

End Class
End Namespace
