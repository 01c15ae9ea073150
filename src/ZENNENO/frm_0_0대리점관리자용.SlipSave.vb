' Validates and saves a slip transfer from the dealer-manager screen, working on the form's
' _rowValues array and several GlobalState fields. Checks run in order: the count in
' _rowValues(24), the same-store versus other-store case, a nonzero _slipNumber, the day limit
' since _lastCheckDate, and a database count that must match. Only then are row fields rewritten
' and the refund, notification, conversion and pending-update steps run. Monitoring is switched on
' at entry, and every exit, including the error handler, sets _isMonitoring back to False and
' calls 감시상태변경.
Imports AppGlobals
Imports DataAccess2
Imports ItemNotification
Imports App.DataAccess
Imports AppSettings
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Reports each rejection with a message box and leaves early, so later steps never see a slip
    ''' that failed an earlier check.
    ''' </summary>
    Private Sub SaveSlip()
        Dim 최초충전포인트 As Boolean = False
        ' Errors raised below stop the routine; the handler at the end reports the error and turns
        ' monitoring off.
        On Error GoTo SaveSlipError


        ' Sets monitoring on before any check. That is why each Exit Sub below first turns it off
        ' again.
        _isMonitoring = True : 감시상태변경()

        Dim mmhm As Integer
        ' Val returns 0 for empty or non-numeric text, so a blank cell passes both limit checks.
        ' The checks below reject 4 and above, so only values up to 3 continue.
        mmhm = Val(_rowValues(24))
        If mmhm > 4 Then
            MsgBox("이동사용은 최대 4포인트 이내에서만 사용가능합니다.", vbCritical)
            _isMonitoring = False : 감시상태변경() '로딩완료
            Exit Sub
        End If

        If mmhm = 4 Then
            MsgBox("지정형충전기 2개 이상은 이동사용할 수 없습니다.", vbCritical)
            _isMonitoring = False : 감시상태변경() '로딩완료
            Exit Sub
        End If

        ' The original slip number is stored in column 12 before the comparison with column 13, so
        ' the same-store test always compares against GlobalState.originalSlipNo.
        _rowValues(12) = GlobalState.originalSlipNo

        ' When both columns match, no balance update is queued and the original slip becomes the
        ' cancel reference. Otherwise _dealerId takes column 13 and _balanceUpdatePending is set,
        ' and GlobalState.logQueries picks which resource texts go into columns 9 and 10.
        If _rowValues(13) = _rowValues(12) Then
            _statusMessage = StringTable.StringTable.GetResourceString(714604)
            _rowValues(10) = _rowValues(10) & "같은스토어에서 빌려주고,가져감"
            _cancelReference = GlobalState.originalSlipNo
            _balanceUpdatePending = False
        Else
            If GlobalState.logQueries Then
                _balanceUpdatePending = True
                _dealerId = _rowValues(13)
                _rowValues(10) = _rowValues(10) & StringTable.StringTable.GetResourceString(714640)
                _rowValues(9) = _rowValues(13) & StringTable.StringTable.GetResourceString(714652)
                _statusMessage = StringTable.StringTable.GetResourceString(714672)
                _cancelReference = _rowValues(12)
            Else
                _balanceUpdatePending = True
                _dealerId = _rowValues(13)
                _rowValues(10) = _rowValues(10) & StringTable.StringTable.GetResourceString(714690)
                _rowValues(9) = _rowValues(13) & StringTable.StringTable.GetResourceString(714706)
                _statusMessage = StringTable.StringTable.GetResourceString(714726)
            End If
        End If

        ' A zero slip number cannot key the queries below, so the save stops here, after the row
        ' text was already changed.
        If _slipNumber = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(714744), vbCritical)
            _isMonitoring = False : 감시상태변경() '로딩완료
            Exit Sub
        End If

        Dim sQuery As String
        ' Server time, not the local clock, is the "today" for every day-limit check.
        Dim YY_일자 As String = ServerRegistry.Database.GetSqlDateTime2()
        Dim 기준일자 As String = _lastCheckDate

        If GlobalState.logQueries Then
            ' With logQueries set, any positive day count rejects. A check date one day before
            ' server time gives 1 > 0, so the slip is refused.
            If DateDiff("d", 기준일자, YY_일자) > 0 Then
                MsgBox(StringTable.StringTable.GetResourceString(714812), vbCritical)
                _isMonitoring = False : 감시상태변경() '로딩완료
                Exit Sub
            End If
            If mmhm > 3 Then
                최초충전포인트 = True
            End If
        Else
            If mmhm > 3 Then
                If Defaults.RetryCount = 1 Then
                    MsgBox("크레딧카드 이용건은 2개까지 연결 가능합니다. 1개이상 결제수단을 카드이외로변경 하시기바랍니다", vbCritical)
                    _isMonitoring = False : 감시상태변경() '로딩완료
                    Exit Sub
                End If

                If DateDiff("d", 기준일자, YY_일자) > 4 Then
                    MsgBox("크레딧카드 이용건은 4일간 이용연장이 가능합니다.", vbCritical)
                    _isMonitoring = False : 감시상태변경() '로딩완료
                    Exit Sub
                End If
            Else

                ' The limit is inclusive at 11 days. A gap of 11 passes, and 12 gives 12 > 11 and
                ' is refused.
                If DateDiff("d", 기준일자, YY_일자) > 11 Then
                    MsgBox("12일이상 승인된 충전건에 대해서는 이동사용 할수 없습니다.", vbCritical)
                    _isMonitoring = False : 감시상태변경() '로딩완료
                    Exit Sub
                End If
            End If
            If mmhm > 3 Then
                최초충전포인트 = True
            End If
        End If

        ' From here the row is rewritten for the save. Column 9 gets the server time and a screen
        ' tag put in front of the text set earlier.
        FilterGroupBox.Visible = False
        _rowValues(1) = "대리점관리자기타작업"
        _rowValues(9) = YY_일자 & "대리점관리자화면에서" & _rowValues(9)
        _rowValues(18) = "환전중"
        _rowValues(20) = YY_일자
        _rowValues(21) = StringTable.StringTable.GetResourceString(715104)
        _rowValues(22) = StringTable.StringTable.GetResourceString(715116)
        ' Resets the shared retry counter before the database round trips below.
        GlobalState.retryCount = 0
        sQuery = StringTable.StringTable.GetResourceString(715122) & _slipNumber

        ' The stored count must equal mmhm as text. For mmhm = 2 the expected value is "2". On a
        ' mismatch the slipMismatch flag is raised and 부분전표가들어왔을경우처리 handles the slip instead of
        ' the normal save.
        If ServerRegistry.Database.GetOneValue(sQuery) = Trim("" & mmhm) Then
            '정상처리....
        Else
            GlobalState.slipMismatch = True
            부분전표가들어왔을경우처리()
            _isMonitoring = False : 감시상태변경() '로딩완료
            Exit Sub
        End If


        sQuery = StringTable.StringTable.GetResourceString(715194) & _slipNumber
        ' The resource text and the query result are joined first, and the whole string then goes
        ' through Val.
        _balanceAmount = Val(StringTable.StringTable.GetResourceString(715322) & ServerRegistry.Database.GetOneValue(sQuery))
        GlobalState.slipEditing = True
        GlobalState.My_Query = StringTable.StringTable.GetResourceString(715328)
        GlobalState.My_Query &= StringTable.StringTable.GetResourceString(715432)
        GlobalState.My_Query = GlobalState.My_Query & StringTable.StringTable.GetResourceString(715460) & _slipNumber & StringTable.StringTable.GetResourceString(715494)
        _slipCount = Val(StringTable.StringTable.GetResourceString(715504) & ServerRegistry.Database.GetOneValue(GlobalState.My_Query))

        ' Everything up to the conversion withdrawal runs only when 전표내용변경20191010 returns True.
        ' Otherwise the routine goes straight to the pending-update step.
        If 전표내용변경20191010(StringTable.StringTable.GetResourceString(715510)) Then
            ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(715522))
            GlobalState.branchName = _rowValues(5)
            GlobalState.rentalInfo = _rowValues(19)
            _cardAmount = Val(_rowValues(7))
            _commissionAmount = Val(_rowValues(11))
            ' Removes a resource-defined substring from the date text in column 6 before it is
            ' stored as GlobalState.SlipDate.
            GlobalState.SlipDate = Replace(_rowValues(6), StringTable.StringTable.GetResourceString(715684), "")
            RowLongValue = Val(_rowValues(17))
            Dim 지점명 As String = GlobalState.branchName
            Dim 전표일자 As String = GlobalState.SlipDate
            충전금액환불20181221(mmhm)

            Dim 환불금액 As Long
            Dim 환불내용 As String
            Dim 처리건수 As Integer
            Dim 예비값3 As Long
            Dim 예비값2 As Long
            Dim 출금금액 As Integer
            Dim 예비값1 As Long
            Dim 취소금액 As Long
            Dim 비고 As String
            Dim 결과메시지 As String
            Dim 처리구분 As String
            Dim 작업구분 As String
            Dim 처리내용 As String
            Dim 처리키 As String

            ' 환불금액 is zeroed before the call and read after it. The two report records are written
            ' only when it is above zero.
            If GlobalState.autoRefundMode = 1 Then
                환불금액 = 0
                자동충전금_환불하기_20181221(_slipNumber, 환불금액)
                If 환불금액 > 0 Then
                    환불내용 = StringTable.StringTable.GetResourceString(715694) & GlobalState.SlipDate & StringTable.StringTable.GetResourceString(715738) & 지점명 & _lastCheckDate & StringTable.StringTable.GetResourceString(715744) & _slipNumber & StringTable.StringTable.GetResourceString(715766)
                    ReportBuilder.SaveRecord(환불금액, StringTable.StringTable.GetResourceString(715772), 0, 환불내용, 전표일자, GlobalState.originalSlipNo, StringTable.StringTable.GetResourceString(715778))
                    ReportBuilder.LogMessageStub(환불금액, StringTable.StringTable.GetResourceString(715786), _slipNumber, 환불내용, GlobalState.currentSlipNo, 지점명)
                End If
            End If

            If mmhm < 4 Then
                ItemNotifier.NotifyItems(YY_일자)
            Else
                '4번째...
                ItemNotifier.NotifyMatchingItemSecondary(YY_일자)
                ItemNotifier.NotifyNamedItem(YY_일자)
            End If

            ' A conversion amount above zero triggers a withdrawal record. Zero or a non-numeric
            ' result skips it.
            GlobalState.convAmount = Val(StringTable.StringTable.GetResourceString(715792) & ServerRegistry.Database.GetOneValue(StringTable.StringTable.GetResourceString(715798) & _slipNumber & StringTable.StringTable.GetResourceString(715932)))

            If GlobalState.convAmount > 0 Then
                취소금액 = GlobalState.convAmount
                처리구분 = ""
                출금금액 = 0
                처리키 = StringTable.StringTable.GetResourceString(715942) & GlobalState.convAmount & StringTable.StringTable.GetResourceString(715960) & _slipNumber
                처리내용 = StringTable.StringTable.GetResourceString(715972)
                비고 = ""
                작업구분 = Format(Now, StringTable.StringTable.GetResourceString(715986)) & StringTable.StringTable.GetResourceString(716036) & _slipNumber
                예비값1 = 0
                예비값2 = 0
                예비값3 = 0
                결과메시지 = ""
                처리건수 = 0
                처리구분 = StringTable.StringTable.GetResourceString(716044)
                출금금액 = GlobalState.convAmount
                ReportBuilder.SaveRecordWithResult(출금금액, 처리구분, _slipNumber, 처리키, GlobalState.DatabaseName, 처리내용, 비고, 작업구분, 예비값1, 예비값2, 결과메시지, 예비값3, 처리건수)

                ' SaveRecordWithResult must report at least one processed row. Zero stops the save
                ' with an error message.
                If 처리건수 > 0 Then
                Else

                    MsgBox("부분출금에러값이 발생하였습니다. ", vbCritical)
                    _isMonitoring = False : 감시상태변경() '로딩완료
                    Exit Sub
                End If
            End If

        End If

        ' The queued update is built from _pendingUpdateCount and _amount. The follow-up statement
        ' runs only when ExecuteSQL does not return -1, and -1 aborts with a message.
        If _pendingUpdateCount > 0 Then
            GlobalState.My_Query = ""
            GlobalState.My_Query = StringTable.StringTable.GetResourceString(716114)
            GlobalState.My_Query &= StringTable.StringTable.GetResourceString(716152)
            GlobalState.My_Query = GlobalState.My_Query & StringTable.StringTable.GetResourceString(716192) & _pendingUpdateCount & StringTable.StringTable.GetResourceString(716230)
            GlobalState.My_Query = GlobalState.My_Query & StringTable.StringTable.GetResourceString(716240) & _pendingUpdateCount & StringTable.StringTable.GetResourceString(716266)
            GlobalState.My_Query &= StringTable.StringTable.GetResourceString(716276)
            GlobalState.My_Query &= StringTable.StringTable.GetResourceString(716308)
            GlobalState.My_Query = GlobalState.My_Query & StringTable.StringTable.GetResourceString(716360) & _amount & StringTable.StringTable.GetResourceString(716394)
            If Not ServerRegistry.Database.ExecuteSQL(GlobalState.My_Query) = -1 Then
                ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(716402))
            Else
                MsgBox(StringTable.StringTable.GetResourceString(716564), vbCritical)
                _isMonitoring = False : 감시상태변경() '로딩완료
                Exit Sub
            End If
        End If


        ' Clears the slip count so that 부분전표가들어왔을경우처리 starts from zero on a successful save.
        _slipCount = 0

        부분전표가들어왔을경우처리()


        _isMonitoring = False : 감시상태변경() '로딩완료
        Exit Sub

SaveSlipError:
        ' Err.Description comes from whatever statement failed. Any work done before the failure
        ' is not undone here.
        MsgBox(Err.Description, vbCritical)
        _isMonitoring = False : 감시상태변경() '로딩완료
    End Sub
End Class
End Namespace
