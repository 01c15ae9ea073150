' Builds one grid row's menu and cancels a slip for this form. toolMenu_설정하기_20230623 reads the
' row's progress status, trade type and contract-check cells and shows or hides menu entries by
' matching them against resource strings. 해당_전표취소_선택, reached through OnCancelVoucherClick, works
' from the shared _rowValues array and form fields. It raises the monitoring flag, applies a chain
' of refusals, saves the slip, and for level 2 accounts updates and logs a request row. Every
' refusal and the error handler lower the flag again through 감시상태변경.
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CefSharp
Imports CefSharp.WinForms
Imports Microsoft.Office.Interop
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Web.UI.WebControls


Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the Get… entries first so each row starts from the same baseline, then opens only
    ''' those the row's status allows. The unprefixed items (FileMenuItem, ToolsMenuItem and the
    ''' rest) and GetReportMenuItem are not reset here, so a status that matches no case leaves them
    ''' as the previous row set them.
    ''' </summary>
    Public Sub toolMenu_설정하기_20230623(ByVal Ierow As Integer)
        GetHelpMenuItem().Visible = False
        GetViewMenuItem().Visible = False
        GetDeleteMenuItem().Visible = False
        GetEditMenuItem().Visible = False
        GetExitMenuItem2().Visible = False
        GetPrintMenuItem4().Visible = False
        GetPrintMenuItem3().Visible = False
        GetExportMenuItem3().Visible = False
        GetSearchMenuItem().Visible = False
        GetExportMenuItem4().Visible = True

        Dim qe_계약확 As String

        Dim oo_ss, oo_거래타입 As String
        Dim oo_거래구분 As String = ""
        If GetAccountGrid().Rows(Ierow).Cells("거래타입").Value Is Nothing Then
            oo_거래구분 = ""
        Else
            oo_거래구분 = GetAccountGrid().Rows(Ierow).Cells("거래타입").Value.ToString.Trim.Trim
        End If
        oo_ss = GetAccountGrid().Rows(Ierow).Cells("진행상태").Value.ToString.Trim
        ' oo_거래구분 and oo_거래타입 both end up holding the same trimmed 거래타입 cell, so the length-7 test
        ' in the first case checks the value that was just compared.
        oo_거래타입 = ""
        If GetAccountGrid().Rows(Ierow).Cells("거래타입").Value Is Nothing Then
            oo_거래타입 = ""
        Else
            oo_거래타입 = GetAccountGrid().Rows(Ierow).Cells("거래타입").Value.ToString.Trim
        End If


        qe_계약확 = ""
        If GetAccountGrid().Rows(Ierow).Cells("계약확인").Value Is Nothing Then
            qe_계약확 = ""
        Else
            qe_계약확 = GetAccountGrid().Rows(Ierow).Cells("계약확인").Value.ToString.Trim
        End If
        Select Case oo_ss

            ' ExitMenuItem2 and PrintMenuItem4 open only for the two listed branch codes, and the
            ' trade-type test after them can close them again, so the order of these Ifs decides
            ' the final state.
            Case StringTable.StringTable.GetResourceString(712820), StringTable.StringTable.GetResourceString(712826)

                FileMenuItem().Visible = True
                ToolsMenuItem().Visible = True
                ViewMenuItem().Visible = True
                If _branchCode = StringTable.StringTable.GetResourceString(712832) Or _branchCode = StringTable.StringTable.GetResourceString(712848) Then
                    GetExitMenuItem2().Visible = True
                    GetPrintMenuItem4().Visible = True
                End If
                If qe_계약확 = StringTable.StringTable.GetResourceString(712864) Then
                    GetSearchMenuItem().Visible = True
                End If
                If oo_거래구분 = StringTable.StringTable.GetResourceString(712880) And oo_거래타입.Length = 7 Then
                    GetExitMenuItem2().Visible = False
                    GetPrintMenuItem4().Visible = False
                End If
                If oo_거래구분 = StringTable.StringTable.GetResourceString(712896) Then
                    GetPrintMenuItem3().Visible = True
                    GetExportMenuItem3().Visible = True
                End If
                HelpMenuItem().Visible = False
                ExitMenuItem().Visible = False
                SaveMenuItem().Visible = False
                PrintMenuItem().Visible = False
                GetExportMenuItem4().Visible = True
                GetDeleteMenuItem().Visible = False
                GetMenuItem12().Visible = True
                GetFileMenuItem().Visible = True

            Case StringTable.StringTable.GetResourceString(712912), StringTable.StringTable.GetResourceString(712918)

                FileMenuItem().Visible = False
                ToolsMenuItem().Visible = True
                ViewMenuItem().Visible = True
                ' A level above 1, or the one matching branch code, reopens the four Get items
                ' that the reset at the top closed.
                If _accountLevel > 1 Or _branchCode = StringTable.StringTable.GetResourceString(712924) Then
                    GetHelpMenuItem().Visible = True
                    GetViewMenuItem().Visible = True
                    GetDeleteMenuItem().Visible = True
                    GetEditMenuItem().Visible = True
                End If
                HelpMenuItem().Visible = True
                ExitMenuItem().Visible = True
                ' The case matched one of two statuses; this test tells them apart, showing Save
                ' for one and Print for the other.
                If oo_ss = StringTable.StringTable.GetResourceString(712940) Then
                    SaveMenuItem().Visible = True
                    PrintMenuItem().Visible = False
                Else
                    SaveMenuItem().Visible = False
                    PrintMenuItem().Visible = True
                End If
                GetExportMenuItem4().Visible = True
                GetMenuItem12().Visible = True
                GetFileMenuItem().Visible = False

            Case StringTable.StringTable.GetResourceString(712946)

                FileMenuItem().Visible = False
                ToolsMenuItem().Visible = False
                ViewMenuItem().Visible = True
                HelpMenuItem().Visible = False
                ExitMenuItem().Visible = False
                SaveMenuItem().Visible = False
                PrintMenuItem().Visible = False
                SearchMenuItem().Visible = False
                RefreshMenuItem().Visible = False
                GetExportMenuItem4().Visible = False
                ' The check after the Select Case sets GetMenuItem1 again for every row, so that
                ' later result is the one that stays.
                If GetAccountGrid().Rows(Ierow).Cells(StringTable.StringTable.GetResourceString(712952)).Value.ToString = AppGlobals.GlobalState.DatabaseName Then
                    GetMenuItem1().Visible = True
                Else
                    GetMenuItem1().Visible = False
                End If
                GetMenuItem12().Visible = False
                GetFileMenuItem().Visible = False

            Case StringTable.StringTable.GetResourceString(712968)

                FileMenuItem().Visible = False
                ToolsMenuItem().Visible = False
                ViewMenuItem().Visible = False
                HelpMenuItem().Visible = False
                ExitMenuItem().Visible = False
                SaveMenuItem().Visible = False
                PrintMenuItem().Visible = False
                SearchMenuItem().Visible = False
                RefreshMenuItem().Visible = False
                GetExportMenuItem4().Visible = False
                ' GetReportMenuItem changes only when RetryCount is 1; otherwise it keeps whatever
                ' visibility it already had.
                If AppSettings.Defaults.RetryCount = 1 Then
                    If GetAccountGrid().Rows(Ierow).Cells(StringTable.StringTable.GetResourceString(712974)).Value.ToString = AppGlobals.GlobalState.DatabaseName Then
                        GetReportMenuItem().Visible = True
                    Else
                        GetReportMenuItem().Visible = False
                    End If
                End If
                GetMenuItem12().Visible = False
                GetFileMenuItem().Visible = False
        End Select

        ' Runs after every case, including statuses that matched none, so GetMenuItem1 depends
        ' only on this column matching the current database name.
        If GetAccountGrid().Rows(Ierow).Cells(StringTable.StringTable.GetResourceString(712990)).Value.ToString = AppGlobals.GlobalState.DatabaseName Then
            GetMenuItem1().Visible = True
        Else
            GetMenuItem1().Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Passes straight to 해당_전표취소_선택, which takes no arguments and works entirely from form state.
    ''' </summary>
    Private Sub OnCancelVoucherClick(sender As Object, e As EventArgs)
        해당_전표취소_선택()
    End Sub
    Public Sub 해당_전표취소_선택()
        Dim Florea_flag As Boolean = False
        ' Until the save, runtime errors do not stop this method; execution carries on at the next
        ' statement. Each refusal below therefore clears _isMonitoring, calls 감시상태변경 and exits on
        ' its own.
        On Error Resume Next

        ' Raised before any check; each refusal and CancelSaveFailed lower it again, while the
        ' success path returns without lowering it in this method.
        _isMonitoring = True
        감시상태변경()

        ' Val gives 0 for a blank or non-numeric field and reads leading digits otherwise, so "3x"
        ' becomes 3.
        Dim CommType As Integer = Val(_rowValues(24))

        If CommType > 4 Then
            MsgBox("해당 전표는 취소할수 없습니다!", vbCritical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If


        If CommType = 4 Then
            MsgBox("응답 미확인 거래가 내역이 있습니다. " & vbCrLf & "확인 버튼을 눌려서 해당 거래를 클릭후 확인해주세요", vbCritical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If

        ' Slot 12 is overwritten with the original slip number first, so the test asks whether
        ' slot 13 already holds that slip: equal means the slip cancels itself with no balance
        ' update, unequal leaves _balanceUpdatePending set and records slot 13 as the dealer.
        _rowValues(12) = AppGlobals.GlobalState.originalSlipNo

        If _rowValues(13) = _rowValues(12) Then
            _statusMessage = "거래전표번호취소"
            _rowValues(10) = _rowValues(10) & "[자체에서 해당거래취소]"
            _cancelReference = AppGlobals.GlobalState.originalSlipNo
            _balanceUpdatePending = False
        Else
            If AppGlobals.GlobalState.logQueries Then
                _balanceUpdatePending = True
                _dealerId = _rowValues(13)
                _rowValues(10) = _rowValues(10) & "[결제취소거래]"
                _rowValues(9) = _rowValues(13) & "-> 전환"
                _statusMessage = "거래전표번호취소"
                _cancelReference = _rowValues(12)
            Else
                ' Without logQueries this path sets a different status message and leaves
                ' _cancelReference as it was.
                _balanceUpdatePending = True
                _dealerId = _rowValues(13)
                _rowValues(10) = _rowValues(10) & "[환불거래]"
                _rowValues(9) = _rowValues(13) & "-> 전환"
                _statusMessage = "거래전표번호신번호"
            End If
        End If

        If AppGlobals.GlobalState.logQueries = False Then
        Else
        End If

        ' A zero slip number is refused only after the row fields above have already been changed.
        If _slipNumber = 0 Then
            MsgBox("거래번호가 존재 하지 않습니다", vbCritical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If

        Dim mysal2 As String
        mysal2 = DataAccess2.ServerRegistry.Database.GetSqlDateTime2()
        Dim o_시간 As String
        o_시간 = _lastCheckDate

        If AppGlobals.GlobalState.logQueries Then
            ' DateDiff "d" counts calendar-day boundaries, not 24-hour spans: 23:59 yesterday to
            ' 00:01 today gives 1 and is refused, so only same-day cancels pass.
            If DateDiff("d", o_시간, mysal2) > 0 Then
                MsgBox("전송거래는 당일 취소거래만 가능합니다.", vbCritical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If
            If CommType > 3 Then
                Florea_flag = True
            End If
        Else


            If CommType > 3 Then
                If AppSettings.Defaults.RetryCount = 1 Then
                    MsgBox(vbCrLf & "관리자 모드 에서만 취소가 가능합니다" & vbCrLf & vbCrLf & "전체 조회 후 지정날짜를 결제된 날짜로 지정후 취소 진행 해주세요.", vbCritical)

                    _isMonitoring = False
                    감시상태변경()
                    Exit Sub
                Else
                    If DateDiff("d", o_시간, mysal2) > 4 Then
                        MsgBox("전송거래 5일 이후 거래는 취소할수 없", vbCritical)
                        _isMonitoring = False
                        감시상태변경()
                        Exit Sub
                    End If
                End If

            Else
                ' DateDiff "m" counts month boundaries crossed: a slip from January 31 checked the
                ' next January 1 gives 12 and is refused, while January 1 to December 31 of the
                ' same year gives 11 and passes.
                If DateDiff("m", o_시간, mysal2) > 11 Then
                    MsgBox("전송거래는 1년이상 취소할수 없", vbCritical)
                    _isMonitoring = False
                    감시상태변경()
                    Exit Sub
                End If
            End If

            If CommType > 3 Then
                Florea_flag = True
            End If
        End If
        ' Applies on every path, after the date rules.
        If _accountLevel = 1 And _driverStatus = StringTable.StringTable.GetResourceString(713640) Then
            MsgBox("키오스크 연동 PC는 취소가 불가능 합니다", vbCritical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If


        Dim Tr_취소내역 As String = ""
        ' From here errors no longer resume; any failure in the save or the SQL jumps to
        ' CancelSaveFailed.
        On Error GoTo CancelSaveFailed
        ' Every level calls SaveSlip; level 2 adds the request-table update, and any level not
        ' matched by the first two cases returns right after saving, skipping the wait-state reset
        ' and 전표가들어왔을경우_2023.
        Select Case _accountLevel
            Case 1, Is > 2
                SaveSlip()

            Case 2
                SaveSlip()
                '[2022-09-13] 취소전표 수정일
                If _branchCode.Length = 7 And _branchCode.Trim <> "" And _branchCode.All(AddressOf Char.IsDigit) Then
                    Tr_취소내역 = "Update tbRequest_URL_원거래 "
                    Tr_취소내역 = Tr_취소내역 & " Set d_ModDate = GetDate(),"
                    Tr_취소내역 = Tr_취소내역 & " c_UseYN = 'Y'"
                    ' For CommType 1 the row must also have a registration date equal to
                    ' _lastCheckDate, with any single quote doubled for the SQL literal; other
                    ' types match on N_SEQ alone.
                    If CommType = 1 Then
                        Tr_취소내역 = Tr_취소내역 & " Where  d_RegDate = '" & Replace(_lastCheckDate, "'", "''") & "'"
                        Tr_취소내역 = Tr_취소내역 & " and    N_SEQ= " & _branchCode & ""
                    Else
                        Tr_취소내역 = Tr_취소내역 & " Where N_SEQ= " & _branchCode & ""
                    End If
                    ' Only a row still marked unused, already sent with an OK result and with no
                    ' remote call is flipped to used.
                    Tr_취소내역 = Tr_취소내역 & " and    c_UseYN = 'N'"
                    Tr_취소내역 = Tr_취소내역 & " and    c_SendYN = 'Y' "
                    Tr_취소내역 = Tr_취소내역 & " and    c_SendRsltCd = 'OK' "
                    Tr_취소내역 = Tr_취소내역 & " and    c_RemoteCall = '' "
                    Tr_취소내역 = Tr_취소내역 & " And    c_Msg07 = '" & _branchCode & "'"
                    If DataAccess2.ServerRegistry.Database.ExecuteSQL(Tr_취소내역) = 1 Then
                    Else
                    End If
                    ' Copies every row with this N_SEQ plus the current time into the log, whether
                    ' or not the update above changed a row.
                    DataAccess2.ServerRegistry.Database.ExecuteSQL("Insert tbRequest_URL_Log Select *, GetDate()  from tbRequest_URL_원거래 where N_SEQ= " & _branchCode)
                Else

                End If
                ' Runs for every level-2 cancel, including when the branch-code check failed, and
                ' passes the server time read earlier.
                Call ItemNotification.ItemNotifier.NotifyItems(mysal2)

            Case Else
                SaveSlip()
                Return
        End Select
        ' Reached only by levels 1, 2 and above 2; the wait state is zeroed before 전표가들어왔을경우_2023
        ' runs.
        _callWaitState = 0
        Call 전표가들어왔을경우_2023()
        Exit Sub
CancelSaveFailed:
        ' Err.Description carries the message of whatever failed after the save began, so the slip
        ' may already be saved when this appears.
        MsgBox(Err.Description, vbCritical)
        _isMonitoring = False
        감시상태변경()
    End Sub
End Class
End Namespace
