' Handles dealer-level settings and driver and voucher actions on this form. The dealer mode is
' read from the combo box, number input and checkbox into GlobalState, saved with an SQL statement
' built from resource fragments, logged, and then shown again by 기사우선콜지정_표시하기_일괄, which maps the
' same GlobalState values back onto the controls. _selectedDriverId2 and _driverCode choose the
' driver to delete. _rowValues, _slipNumber and _isMonitoring carry the current voucher through
' OnProcessVoucherClick. Several handlers also check Defaults.RetryCount.
Imports AppGlobals
Imports AppSettings
Imports DataAccess2
Imports App.Configuration
Imports App.DataAccess
Imports ItemNotification
Imports ResText = StringTable.StringTable

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero means there is no slip, and OnProcessVoucherClick stops there; otherwise it is appended
    ''' to the query that re-reads the slip state on the server.
    ''' </summary>
    Private _slipNumber As Long
    ''' <summary>
    ''' Zero means no driver is selected; 기사_해당기사_삭제하기 refuses to run on zero and resets the field
    ''' to zero after a confirmed delete attempt.
    ''' </summary>
    Private _selectedDriverId2 As Long
    ''' <summary>
    ''' Serves as the confirmation text the user must type, and also goes into the delete SQL with
    ''' its quotes doubled.
    ''' </summary>
    Private _driverCode As String

    Private Sub OnApplyDealerModeClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim GS_로그내용 As String
        Dim sSQL As String

        ' Empty text and the first resource choice map to mode 0, and the other two map to 1 and
        ' 3; mode 2 is never set here. If the text matches no case, the earlier GlobalState value
        ' is kept.
        Select Case GetComboBox12().Text
            Case "", StringTable.StringTable.GetResourceString(670406)
                GlobalState.Set_기사_지명수신_자동전환_Insert_조건 = 0
            Case StringTable.StringTable.GetResourceString(670426)
                GlobalState.Set_기사_지명수신_자동전환_Insert_조건 = 1
            Case StringTable.StringTable.GetResourceString(670442)
                GlobalState.Set_기사_지명수신_자동전환_Insert_조건 = 3
        End Select

        ' A nonzero mode needs a driver number. For example, mode 1 with a blank or "0" input
        ' gives Val 0, so an error is shown, the input is reset, and nothing is saved or logged.
        If GlobalState.Set_기사_지명수신_자동전환_Insert_조건 > 0 And Val(GetNumberInput22().TextNoComma) = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(670460), MsgBoxStyle.Critical)
            CType(GetNumberInput22(), TextBox).Text = StringTable.StringTable.GetResourceString(670492)
        Else
            ' Val reads leading digits, so "12a" is stored as 12, and CInt rounds any fraction.
            GlobalState.기사_강제캡쳐기사번호 = CInt(Val(GetNumberInput22().TextNoComma))

            If GetCheckBox23().Checked Then
                GlobalState.Is차지기사접수인경우_화물접수가우선콜을먹게 = 1
            Else
                GlobalState.Is차지기사접수인경우_화물접수가우선콜을먹게 = 0
            End If

            ' The statement is the resource fragments in this fixed order, with the three
            ' GlobalState values and the database name joined between them.
            sSQL = ""
            sSQL = sSQL & StringTable.StringTable.GetResourceString(670498)
            sSQL = sSQL & StringTable.StringTable.GetResourceString(670534)
            sSQL = sSQL & StringTable.StringTable.GetResourceString(670548) & GlobalState.Set_기사_지명수신_자동전환_Insert_조건 & StringTable.StringTable.GetResourceString(670578)
            sSQL = sSQL & StringTable.StringTable.GetResourceString(670590) & GlobalState.기사_강제캡쳐기사번호 & StringTable.StringTable.GetResourceString(670614)
            sSQL = sSQL & StringTable.StringTable.GetResourceString(670626) & GlobalState.Is차지기사접수인경우_화물접수가우선콜을먹게 & StringTable.StringTable.GetResourceString(670658)
            sSQL = sSQL & StringTable.StringTable.GetResourceString(670666)
            sSQL = sSQL & StringTable.StringTable.GetResourceString(670684) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(670706)

            ' A return of -1 only shows an error; the log entry and the redisplay below still run.
            If ServerRegistry.Server01.ExecuteSQL(sSQL) = -1 Then
                MsgBox(StringTable.StringTable.GetResourceString(670716), MsgBoxStyle.Critical)
            End If

            GS_로그내용 = GetComboBox12().Text & StringTable.StringTable.GetResourceString(670756) & GlobalState.Set_기사_지명수신_자동전환_Insert_조건 & StringTable.StringTable.GetResourceString(670762) & GlobalState.기사_강제캡쳐기사번호 & StringTable.StringTable.GetResourceString(670770) & GlobalState.Is차지기사접수인경우_화물접수가우선콜을먹게 & StringTable.StringTable.GetResourceString(670778)

            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(670784), StringTable.StringTable.GetResourceString(670802), GS_로그내용, StringTable.StringTable.GetResourceString(670814) & GlobalState.OperatorName, 0, StringTable.StringTable.GetResourceString(670832) & GlobalState.DatabaseName)

            지사전체_기사_거리설정_PUSH()
            기사우선콜지정_표시하기_일괄()
        End If
    End Sub

    ''' <summary>
    ''' Writes GlobalState back onto the controls; any mode other than 0, 1 or 3 leaves the first
    ''' three controls unchanged.
    ''' </summary>
    Public Sub 기사우선콜지정_표시하기_일괄()

        Select Case GlobalState.Set_기사_지명수신_자동전환_Insert_조건
            Case 0
                GetCheckBox14().Checked = False
                GetComboBox12().Text = "0"
                CType(GetNumberInput22(), TextBox).Text = ""
            Case 1
                GetCheckBox14().Checked = True
                GetComboBox12().Text = "거리우선"
                CType(GetNumberInput22(), TextBox).Text = GlobalState.기사_강제캡쳐기사번호
            Case 3
                GetCheckBox14().Checked = True
                GetComboBox12().Text = "화물우선"
                CType(GetNumberInput22(), TextBox).Text = GlobalState.기사_강제캡쳐기사번호
        End Select

        ' Any nonzero value counts as checked.
        If GlobalState.Is차지기사접수인경우_화물접수가우선콜을먹게 = 0 Then
            GetCheckBox23().Checked = False
        Else
            GetCheckBox23().Checked = True
        End If

    End Sub

    Private Sub OnNoOpClick2(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnAdminInfoClick(ByVal sender As Object, ByVal e As EventArgs)
        Frm_E_관리자정보.ShowDialog()
    End Sub

    Private Sub OnUnusedClick2(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' The flag is cleared before the dialog opens, so driver data is reloaded only if this showing
    ''' of the dialog sets it.
    ''' </summary>
    Private Sub OnCallDeductionSettingsClick(ByVal sender As Object, ByVal e As EventArgs)
        GlobalState.IsCallDeductionChanged = False
        Frm_0_설정_콜차감_일괄변경.ShowDialog()
        If GlobalState.IsCallDeductionChanged Then 기사_기본자료읽기()
    End Sub

    Public Sub 기사_해당기사_삭제하기()
        Dim 기사번호 As Long
        Dim GS_기사사무실 As String
        Dim sSQL As String

        Dim 건수 As Long
        Dim 금액 As Long
        Dim 업체건수 As Integer
        Dim 업체금액 As Long
        Dim 충전건수 As Integer
        Dim GS_충전금액 As String

        If _selectedDriverId2 = 0 Then
            MsgBox("삭제할 기사가 선택되지 않았습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        기사번호 = _selectedDriverId2
        GS_기사사무실 = _driverCode
        ' The virtual-account check runs only when RetryCount is positive. The counters are reset
        ' and passed to ReadRecordDetails, and a nonzero 건수 afterwards blocks the delete.
        If Defaults.RetryCount > 0 Then
            건수 = 0
            금액 = 0
            업체건수 = 0
            업체금액 = 0
            충전건수 = 0
            GS_충전금액 = ""
            ReportBuilder.ReadRecordDetails(건수, 금액, 업체건수, 업체금액, 충전건수, GS_충전금액, GS_기사사무실, GlobalState.DatabaseName, 0)
            If 건수 <> 0 Then
                MsgBox(vbCrLf & "현재 가상계좌를 사용중입니다." & vbCrLf & "건수:" & Format(건수, "#,##0") & "건 " & vbCrLf & GS_기사사무실 & vbCrLf & " 삭제 불가입니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' The default reply is the name itself, so accepting it unchanged confirms the delete; any
        ' other text cancels it.
        If InputBox("이 기능은 기사에 대한 정보와 기사에 해당하는 사무실에 대한 정보가" & vbCrLf & _
                    "회원정보에서 완전히 사라지게 됩니다." & vbCrLf & _
                    "만약 삭제를 원하시면 다음에 표시되는 명칭을 정확하게 입력해 주십시요.", GS_기사사무실) = GS_기사사무실 Then
            해당_가상계좌번호_사용_삭제하기()

            GlobalState.strSQL_Log = ""
            sSQL = StringTable.StringTable.GetResourceString(671198)
            ' The current time is placed in the SQL as yyyy-MM-dd HH:mm:ss text.
            sSQL = sSQL & StringTable.StringTable.GetResourceString(671242) & Format(Now, "yyyy-MM-dd HH:mm:ss") & StringTable.StringTable.GetResourceString(671294)
            ' Single quotes are doubled so the value can sit inside a quoted SQL literal; the same
            ' is done for OriginalFields(8) below.
            sSQL = sSQL & StringTable.StringTable.GetResourceString(671312) & Replace(_driverCode, "'", "''") & StringTable.StringTable.GetResourceString(671336)
            sSQL = sSQL & StringTable.StringTable.GetResourceString(671348) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(671378)
            sSQL = sSQL & StringTable.StringTable.GetResourceString(671390) & Replace(OriginalFields(8), "'", "''") & StringTable.StringTable.GetResourceString(671418)
            sSQL = sSQL & StringTable.StringTable.GetResourceString(671430)
            ' The full statement is kept in GlobalState.strSQL_Log, with the driver number as its
            ' last part.
            GlobalState.strSQL_Log = sSQL & StringTable.StringTable.GetResourceString(671458) & 기사번호

            ' Charge amounts are cleared only when the delete succeeds, but the reload and the
            ' selection reset happen either way.
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.strSQL_Log) <> -1 Then
                기사_충전금액지우기(GS_기사사무실)
            Else
                MsgBox("삭제 실패함 ", MsgBoxStyle.Critical)
            End If

            기사_기본자료읽기()
            _selectedDriverId2 = 0
        Else
            MsgBox("삭제 취소 !!!", MsgBoxStyle.Critical)
            Exit Sub

        End If

    End Sub

    Private Sub OnProcessVoucherClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Any runtime error, such as a bad _rowValues index, moves on to the next line, so later
        ' steps run with whatever values are present.
        On Error Resume Next
        ' Monitoring is on while this runs; every exit below turns it off and calls 감시상태변경 again.
        _isMonitoring = True
        감시상태변경()
        Dim 상태 As Integer = CInt(Val(_rowValues(24)))
        ' Only rows whose field 24 reads as 5 are processed.
        If 상태 <> 5 Then
            MsgBox(StringTable.StringTable.GetResourceString(671552), MsgBoxStyle.Critical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If
        ' The handler also needs RetryCount to be exactly 1.
        If Defaults.RetryCount <> 1 Then
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If

        ' Field 13 is copied from field 12 just below, so the If body that follows runs on this
        ' path.
        _rowValues(12) = GlobalState.originalSlipNo
        _rowValues(13) = _rowValues(12)
        _rowValues(3) = ""
        _rowValues(4) = ""
        _rowValues(5) = ""
        _rowValues(19) = ""
        If _rowValues(13) = _rowValues(12) Then
            _statusMessage = StringTable.StringTable.GetResourceString(671612)
            _rowValues(10) = _rowValues(10) & StringTable.StringTable.GetResourceString(671636)
            _cancelReference = GlobalState.originalSlipNo
            _balanceUpdatePending = True
        End If
        ' This check comes after the row edits above, so those edits remain when the handler exits
        ' here.
        If _slipNumber = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(671656), MsgBoxStyle.Critical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If

        Dim sSQL As String
        ' A single server timestamp fills fields 4 and 20 and is also passed to the notification.
        Dim 현재시각 As String = ServerRegistry.Server01.GetSqlDateTime2()
        FilterGroupBox.Visible = False
        _rowValues(1) = StringTable.StringTable.GetResourceString(671718)
        _rowValues(4) = 현재시각
        _rowValues(18) = _rowValues(18) & StringTable.StringTable.GetResourceString(671724)
        _rowValues(20) = 현재시각
        _rowValues(21) = _rowValues(21) & StringTable.StringTable.GetResourceString(671740)
        _rowValues(22) = StringTable.StringTable.GetResourceString(671750)
        _rowValues(24) = StringTable.StringTable.GetResourceString(671756)
        GlobalState.retryCount = 0
        sSQL = StringTable.StringTable.GetResourceString(671762) & _slipNumber
        ' Re-reads the state on the server. If it differs from the local value, for example local
        ' "5" against server "6", the slip changed meanwhile, so the partial-slip handling runs
        ' and no update is made.
        If ServerRegistry.Server01.GetOneValue(sSQL) <> Trim("" & 상태) Then
            GlobalState.IsPartialSlipPending = True
            부분전표가들어왔을경우처리()
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If
        ' Field 6 must not be empty before the voucher is changed.
        If _rowValues(6) = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(671834), MsgBoxStyle.Critical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If
        ' The extra SQL and the notification run only when 전표내용변경20191010 returns True; the
        ' partial-slip handling below runs in both cases.
        If 전표내용변경20191010(StringTable.StringTable.GetResourceString(671914)) Then
            ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(671924))
            ItemNotifier.NotifyItems(현재시각)
        End If
        부분전표가들어왔을경우처리()
        _isMonitoring = False
        감시상태변경()
    End Sub

    Private Sub OnReRegisterCompletedVoucherClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Balances are loaded first. Unless RetryCount is 1, the agency balance must be at least
        ' 1, and the call balance must be too when call deduction is used; for example,
        ' _agencyBalance 0 shows a message and stops.
        ReportBuilder.LoadCounters(_agencyBalance, GlobalState.DatabaseName, GlobalState.BranchCode, _callBalance)
        If Defaults.RetryCount <> 1 Then
            If _agencyBalance < 1 Then
                MsgBox(StringTable.StringTable.GetResourceString(672086), MsgBoxStyle.Critical)
                Exit Sub
            End If
            If GlobalState.UseCallDeduction And _callBalance < 1 Then
                MsgBox(StringTable.StringTable.GetResourceString(672184), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        완료된전표_동일하게_재등록_20220412()
    End Sub
End Class
End Namespace
