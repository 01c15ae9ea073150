' Confirms one looked-up slip from the branch administrator form. ProcessSlip checks the cached
' row in _rowValues against its status code, the entered slip number and the current database
' name. It then stamps the row as confirmed with the server's time and saves it through
' 전표내용변경20191010, sending notifications on success. Each exit clears _isMonitoring and applies it
' with 감시상태변경; the paths after the checks also release the lock named by GlobalState.lockKey. The
' other handlers are empty, except one that picks a date into a masked box and one that shows a
' cautions dialog.
Imports AppGlobals
Imports AppSettings
Imports DataAccess2
Imports ItemNotification
Imports DatePicking
Imports App.DataAccess

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form


    Private Sub ProcessSlip(ByVal e As Object, ByVal g As System.EventArgs)
        ' A failing statement jumps to the handler at the end, which releases the lock and
        ' resets the monitoring state before leaving.
        On Error GoTo ErrHandler
        ' Monitoring is switched on before any check; every return below sets it back to False and
        ' applies the change again.
        _isMonitoring = True
        감시상태변경()
        ' Val yields 0 for a blank or non-numeric column 24, so such a row passes the two
        ' rejections below and takes the nDlvr < 2 branches.
        Dim nDlvr As Integer = Val(_rowValues(24))
        ' Per the message, code 5 means a slip with the same number already exists in call state.
        If nDlvr = 5 Then
            MsgBox("콜 상태의 같은 전표가 존재하므로 확정 할 수 없습니다." & vbCrLf & "콜상태로 들어온 전표번호로 문의 하세요", vbCritical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If
        ' Per the message, code 4 means a slip with the same number already exists in confirmed
        ' state.
        If nDlvr = 4 Then
            MsgBox("확정 상태의 같은 전표가 존재하므로 확정 할 수 없습니다." & vbCrLf & "콜상태로 들어온 전표번호로 문의 하세요", vbCritical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If

        ' Zero means no slip number was entered.
        If _slipNumber = 0 Then
            MsgBox("확정 할 전표 번호를 입력 후 해 주세요.", vbCritical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If
        ' Column 13 must equal the current database name, otherwise the slip belongs to another
        ' origin.
        If GlobalState.DatabaseName <> _rowValues(13) Then
            MsgBox("본 프로그램에서 확정하려는 전표는 출발지 동이  """ & c_동중심이름 & """이 인 경우입니다." & vbCrLf & "조회된 전표가 제대로 된 전표인지 확인 부탁드립니다.", vbCritical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If

        ' One server-side timestamp is reused for both confirmation columns and for the
        ' notifications below.
        Dim s접수일시 As String = ServerRegistry.Server01.GetSqlDateTime2()


        ' Single quotes are stripped from column 6 before it becomes the shared slip date.
        GlobalState.SlipDate = Replace(_rowValues(6), "'", "", 1, -1, vbBinaryCompare)
        RowLongValue = Val(_rowValues(16))
        FilterGroupBox().Visible = False


        _rowValues(1) = "대리점과의 금액차감기능 삭제 _ 2022년 12월 23일"
        _rowValues(4) = s접수일시 ' 확정일
        _rowValues(18) = "콜센터"
        _rowValues(20) = s접수일시 ' 확정일
        _rowValues(21) = "확정"
        _rowValues(22) = "2022년 8월10일 접수취소 기능 제거"

        ' Codes 0 and 1 run 대리점차감하기_입출 before saving; the failure path calls it a second time.
        If nDlvr < 2 Then
            Call 대리점차감하기_입출(s접수일시, "", "")
        End If


        GlobalState.retryCount = 0

        If Defaults.RetryCount = 1 Then
            '0 실제사용, 1: 영업사원 출금데모 보여주기위함
            _isCancelled = False
            ' lockKey is emptied first so the LockFree below releases only what the called routine
            ' recorded.
            GlobalState.lockKey = ""
            Call A_통합_가상계좌일괄_입출하기_20181221_20220101_20250324완료취소("", "")
            ServerRegistry.Server01.LockFree(GlobalState.lockKey)
        End If


        ' On a successful save, when the current slip number differs from the original, the record
        ' is reloaded for the current slip before both notifications go out.
        If 전표내용변경20191010("") Then
            ServerRegistry.Server01.ExecuteSQL("")
            ServerRegistry.Server01.LockFree(GlobalState.lockKey)
            GlobalState.lockKey = ""
            If GlobalState.currentSlipNo = GlobalState.originalSlipNo Then
                Call ItemNotifier.NotifyMatchingItemSecondary(s접수일시)
            Else
                Call 해당기사_REC_읽어오기_20191010(GlobalState.branchName, GlobalState.currentSlipNo, ItemNotifier.SecondaryValue)
                Call ItemNotifier.NotifyMatchingItemSecondary(s접수일시)
                Call ItemNotifier.NotifyNamedItem(s접수일시)
            End If
            ServerRegistry.Server01.LockFree(GlobalState.lockKey)
            GlobalState.lockKey = ""
        Else

            '동이나 기사가 없는 레코드이거나 문제있는 레코드인경우

            ServerRegistry.Server01.LockFree(GlobalState.lockKey)
            GlobalState.lockKey = ""

            ' The save was refused, so the lock is freed and the same cleanup as a normal finish
            ' runs before returning.
            MsgBox("정상적으로 확정할 수 없는 전표이므로 확정 할 수 없습니다.", vbCritical)

            If nDlvr < 2 Then
                Call 대리점차감하기_입출(s접수일시, "", "")
            End If

            Call 부분전표가들어왔을경우처리()

            _isMonitoring = False
            감시상태변경()
            ServerRegistry.Server01.LockFree(GlobalState.lockKey)
            GlobalState.lockKey = ""
            Exit Sub
        End If

        If Defaults.RetryCount = 1 Then
        Else

            ' Any zero factor skips the log call; for example, multiplier 2 with RowLongCopy 0
            ' gives 0.
            If GlobalState.multiplier * RowLongCopy * RowIntValueFive = 0 Then
            Else
                Dim sTitle As String = ""
                Call ReportBuilder.LogMessageStub(RowLongCopy, "콜센터", _slipNumber, sTitle, GlobalState.DatabaseName, GlobalState.branchName)

            End If

            Dim sNowTime As String
            sNowTime = Format(Now, "yyyy년mm월dd일 hh시nn분ss초") & " " & _slipNumber
            Dim s문자표시 As String
            s문자표시 = "확정완료 - " & _slipNumber & ""

        End If

        부분전표가들어왔을경우처리()

        _isMonitoring = False
        감시상태변경()
        ServerRegistry.Server01.LockFree(GlobalState.lockKey)
        Exit Sub

' Any runtime error lands here, frees the lock, restores monitoring, then shows the error text.
ErrHandler:
        ServerRegistry.Server01.LockFree(GlobalState.lockKey)
        GlobalState.lockKey = ""
        _isMonitoring = False
        감시상태변경()
        MsgBox(Err.Description, vbCritical)

    End Sub

    Private Sub HandleFormLoad4(ByVal e As Object, ByVal g As System.EventArgs)

    End Sub

    Private Sub HandleMaskInputRejected(ByVal e As Object, ByVal g As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub HandleSecondaryMaskRejected(ByVal e As Object, ByVal g As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub HandleMaskedBoxMouseDown(ByVal e As Object, ByVal g As System.Windows.Forms.MouseEventArgs)
        Dim txt As System.Windows.Forms.MaskedTextBox = GetPhoneMaskBox()
        ' The box is fetched, filled by the date picker, then written back through
        ' SetPhoneMaskBox.
        Call DatePickerHelper.PickDateIntoMaskedBox(txt, "")
        SetPhoneMaskBox(txt)
    End Sub

    Private Sub HandleMouseLeave(ByVal e As Object, ByVal g As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub HandleTextChanged(ByVal e As Object, ByVal g As System.EventArgs)

    End Sub

    Private Sub ShowCautionsClick(ByVal e As Object, ByVal g As System.EventArgs)
        ' Shown modally, so this handler blocks until the dialog closes.
        frm_8_주의사항.ShowDialog()
    End Sub

End Class
End Namespace
