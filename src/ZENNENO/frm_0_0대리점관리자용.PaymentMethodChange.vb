' Changes the payment method of the currently selected slip to prepaid, card or cash from an
' agency-manager form, with toolbar handlers that pass the clicked item's tooltip text along as a
' change note. Each change method checks the cached row in _rowValues, then rereads the processing
' stage from the 전표등록 table and requires the server time to be within 24 seconds of
' _lastCheckDate. On success it edits _rowValues, records the change through 전표내용변경20191010,
' resets 접수여부 and notifies drivers through ItemNotifier. _isMonitoring is set with 감시상태변경() at the
' start and cleared on the exit paths shown. The file also opens the new-slip form after an agency
' permission check and applies stored driver-list column widths.
Imports AppGlobals
Imports DataAccess2
Imports ItemNotification

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Switches the slip to 선결. S_변경내용 is appended to _rowValues(9) as the change note.
    ''' </summary>
    Public Sub 결제방식_선결로변경(ByVal S_변경내용 As String)

        On Error Resume Next

        ' Monitoring is switched on before any check. Each early exit below turns it off again in
        ' the same statement.
        _isMonitoring = True
        감시상태변경()

        If _slipNumber = 0 Then MsgBox("처리할 전표가 없습니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        Dim Rs0 As SqlClient.SqlDataReader = Nothing
        Dim Cn0 As New SqlClient.SqlConnection

        ' First gate uses the cached row. Stage 3 still passes, and 4 or higher is treated as
        ' already deposited.
        Dim I_처리단계 = Val(_rowValues(24))

        If I_처리단계 > 3 Then MsgBox("이미 입금처리가 완료된 상태의 전표 입니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        If _rowValues(25) = "선결" Then MsgBox("이미 선결 상태의 전표 입니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub
        ' Only slips whose _rowValues(13) equals the current GlobalState.DatabaseName may be
        ' changed.
        If GlobalState.DatabaseName <> _rowValues(13) Then MsgBox("처리권한이 없는 전표 입니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        On Error Resume Next

        ' A mismatch between ExpectedReceiptNo and _slipNumber means the selection changed since
        ' it was loaded, so the user must retry.
        If ExpectedReceiptNo <> _slipNumber Then MsgBox("해당 전표에 변동이 있습니다." & Chr(13) & Chr(10) & "다시 처리하시기 바랍니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        Dim S_SQL As String
        ' Rereads the stage from the database so that a change made elsewhere after the row was
        ' cached is caught. If no row comes back, the cached value stays.
        S_SQL = "select 처리단계 from 전표등록 WITH (NOLOCK) where 전표번호 = " & _slipNumber

        ServerRegistry.Database.GetReader(Cn0, S_SQL, Rs0)

        If Rs0.Read Then
            I_처리단계 = Val(Rs0.Item("처리단계"))
        End If
        Rs0.Close()
        Cn0.Close()

        ' Slips whose rechecked stage is 4 or higher are left untouched.
        If I_처리단계 < 4 Then

            Dim S_DATE As String
            S_DATE = ServerRegistry.Database.GetSqlDateTime2

            Dim S_BK_전표처리일 As String
            S_BK_전표처리일 = _lastCheckDate

            ' Seconds from the last check to server time. For example, a check at 10:00:00 and a
            ' server time of 10:00:30 give 30 and abort, while 10:00:20 gives 20 and proceeds.
            ' Exactly 24 still passes.
            If DateDiff("s", S_BK_전표처리일, S_DATE) > 24 Then
                MsgBox("처리시간 초과 감시로 변경되었습니다. 다시 처리하시기 바랍니다.", MsgBoxStyle.Critical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            Else
                ' Row fields are edited in memory before 전표내용변경20191010 runs, which receives the
                ' new values through _rowValues.
                _rowValues(3) = S_DATE
                _rowValues(25) = "선결"
                _rowValues(26) = ""
                _rowValues(9) &= S_변경내용
                ' Sets the change-kind flag in GlobalState. This method uses 3, the card change
                ' uses 1 and the cash change uses 0.
                GlobalState.b_결제방식_변경건 = 3
                ' The text is the change description. Int(Val(_rowValues(30))) truncates the old
                ' deposit, so "12500.7" becomes 12500.
                If 전표내용변경20191010("결제방식(현금), 입금금액(" & Int(Val(_rowValues(30))) & ") -> (선결), 입금금액(0)") = True Then
                    ' Only runs after a successful content change, and marks the slip as not yet
                    ' received again.
                    ServerRegistry.Database.ExecuteSQL("update 전표등록 set 접수여부 = 0 where 전표번호 = '" & _slipNumber & "'")
                    ' With fewer than two drivers a general notice is sent. Otherwise the driver
                    ' record is loaded into ItemNotifier.SecondaryValue before the matching and
                    ' named notices go out.
                    If Val(DriverCount) < 2 Then
                        ItemNotifier.NotifyItems(S_DATE)
                    Else
                        해당기사_REC_읽어오기_20191010(GlobalState.branchName, GlobalState.currentSlipNo, ItemNotifier.SecondaryValue)
                        ItemNotifier.NotifyMatchingItemSecondary(S_DATE)
                        ItemNotifier.NotifyNamedItem(S_DATE)

                    End If
                Else
                    MsgBox("전표 결제방식 변경 처리 중 이상이 있습니다." & Chr(13) & Chr(10) & "다시 처리하시기 바랍니다.", MsgBoxStyle.Critical)
                End If
                부분전표가들어왔을경우처리()
                _isMonitoring = False
                감시상태변경()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Late-bound read of ToolTipText, so the sender must expose that property.
    ''' </summary>
    Private Sub OnPrepaidOptionClicked(sender As Object, e As EventArgs)
        Dim S_변경내용 As String
        S_변경내용 = sender.ToolTipText
        결제방식_선결로변경(S_변경내용)

    End Sub
    ''' <summary>
    ''' Switches the slip to 카드 after a successful card authorisation in frm_카드결제. Unlike the other
    ''' two methods, it has no ExpectedReceiptNo check.
    ''' </summary>
    Public Sub 결제방식_카드로변경(ByVal S_변경내용 As String)

        On Error Resume Next

        _isMonitoring = True
        감시상태변경()

        If _slipNumber = 0 Then MsgBox("처리할 전표가 없습니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        Dim Rs0 As SqlClient.SqlDataReader = Nothing
        Dim Cn0 As New SqlClient.SqlConnection

        Dim I_처리단계 = Val(_rowValues(24))

        If I_처리단계 > 3 Then MsgBox("이미 입금처리가 완료된 상태의 전표 입니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        ' Slips already paid by 카드, 수납 or OK캐쉬백 are rejected, and the message asks the user to
        ' split the slip first.
        If _rowValues(25) = "카드" Or _rowValues(25) = "수납" Or _rowValues(25) = "OK캐쉬백" Then MsgBox("이미 카드 등으로 입금처리된 전표 입니다." & Chr(13) & Chr(10) & "<<전표분리후 카드입금건 만 체크하여 다시 처리하시기 바랍니다.>>", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub
        If GlobalState.DatabaseName <> _rowValues(13) Then MsgBox("처리권한이 없는 전표 입니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        On Error Resume Next

        Dim S_SQL As String
        S_SQL = "select 처리단계 from 전표등록 WITH (NOLOCK) where 전표번호 = " & _slipNumber

        ServerRegistry.Database.GetReader(Cn0, S_SQL, Rs0)
        If Rs0.Read Then
            I_처리단계 = Val(Rs0.Item("처리단계"))
        End If
        Rs0.Close()
        Cn0.Close()

        If I_처리단계 < 4 Then

            Dim S_DATE As String
            S_DATE = ServerRegistry.Database.GetSqlDateTime2

            Dim S_BK_전표처리일 As String
            S_BK_전표처리일 = _lastCheckDate

            If DateDiff("s", S_BK_전표처리일, S_DATE) > 24 Then
                MsgBox("처리시간 초과 감시로 변경되었습니다. 다시 처리하시기 바랍니다.", MsgBoxStyle.Critical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            Else

                ' Passes the delivery area and sets I_입금액 to 1 for the card dialog. IsConfirmed2
                ' is reset so that only a confirmation from this dialog counts.
                GlobalState.DeliveryArea = _rowValues(8)

                GlobalState.I_입금액 = 1
                GlobalState.IsConfirmed2 = False
                frm_카드결제.ShowDialog()

                ' A missing confirmation or a zero amount aborts the change. 부분전표가들어왔을경우처리 still
                ' runs, and no row values have been changed yet.
                If GlobalState.IsConfirmed2 = False Or GlobalState.PaymentAmount = 0 Then
                    MsgBox("카드 결제 이상으로 인증을 받지못했습니다.", MsgBoxStyle.Critical)
                    부분전표가들어왔을경우처리()
                    _isMonitoring = False
                    감시상태변경()
                    Exit Sub
                End If

                GlobalState.L_입금금액 = GlobalState.PaymentAmount

                _rowValues(3) = S_DATE
                ' Appends the card marker, then collapses a doubled marker. For example,
                ' "A(관)카드결제" becomes "A(관)카드결제(관)카드결제" and then "A(관)카드결제" again.
                _rowValues(8) &= "(관)카드결제"
                _rowValues(8) = _rowValues(8).Replace("(관)카드결제(관)카드결제", "(관)카드결제").Trim
                _rowValues(25) = "카드"

                _rowValues(9) &= S_변경내용

                GlobalState.b_결제방식_변경건 = 1
                If 전표내용변경20191010("결제방식(현금), 입금금액(" & Int(Val(_rowValues(30))) & ") -> (카드), 입금금액(0)") = True Then
                    ServerRegistry.Database.ExecuteSQL("update 전표등록 set 접수여부 = 0 where 전표번호 = '" & _slipNumber & "'")

                    If Val(DriverCount) < 2 Then
                        ItemNotifier.NotifyItems(S_DATE)
                    Else
                        해당기사_REC_읽어오기_20191010(GlobalState.branchName, GlobalState.currentSlipNo, ItemNotifier.SecondaryValue)
                        ItemNotifier.NotifyMatchingItemSecondary(S_DATE)
                        ItemNotifier.NotifyNamedItem(S_DATE)
                    End If

                Else
                    MsgBox("전표 결제방식 변경 처리 중 이상이 있습니다." & Chr(13) & Chr(10) & "다시 처리하시기 바랍니다.", MsgBoxStyle.Critical)
                End If
                부분전표가들어왔을경우처리()
                _isMonitoring = False
                감시상태변경()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same tooltip-to-note pattern as the prepaid handler, calling the cash change.
    ''' </summary>
    Private Sub OnCashOptionClicked(sender As Object, e As EventArgs)

        Dim S_변경내용 As String
        S_변경내용 = sender.ToolTipText
        결제방식_현금으로변경(S_변경내용)

    End Sub
    ''' <summary>
    ''' Switches the slip to 현금 and clears _rowValues(26) along with the card and credit markers in
    ''' _rowValues(8).
    ''' </summary>
    Public Sub 결제방식_현금으로변경(ByVal S_변경내용 As String)

        On Error Resume Next

        _isMonitoring = True
        감시상태변경()

        If _slipNumber = 0 Then MsgBox("처리할 전표가 없습니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        Dim Rs0 As SqlClient.SqlDataReader = Nothing
        Dim Cn0 As New SqlClient.SqlConnection

        Dim I_처리단계 = Val(_rowValues(24))

        If I_처리단계 > 3 Then MsgBox("이미 입금처리가 완료된 상태의 전표 입니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        If _rowValues(25) = "현금" Then MsgBox("이미 현금 상태의 전표 입니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub
        If GlobalState.DatabaseName <> _rowValues(13) Then MsgBox("처리권한이 없는 전표 입니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        On Error Resume Next

        Dim S_SQL As String

        ' The selection-change check here comes after the permission check, whereas in the prepaid
        ' method it follows the same checks.
        If ExpectedReceiptNo <> _slipNumber Then MsgBox("해당 전표에 변동이 있습니다." & Chr(13) & Chr(10) & "다시 처리하시기 바랍니다.", MsgBoxStyle.Critical) : _isMonitoring = False : 감시상태변경() : Exit Sub

        S_SQL = "select 처리단계 from 전표등록 WITH (NOLOCK) where 전표번호 = " & _slipNumber

        ServerRegistry.Database.GetReader(Cn0, S_SQL, Rs0)

        If Rs0.Read Then
            I_처리단계 = Val(Rs0.Item("처리단계"))
        End If
        Rs0.Close()
        Cn0.Close()

        If I_처리단계 < 4 Then

            Dim S_DATE As String
            S_DATE = ServerRegistry.Database.GetSqlDateTime2

            Dim S_BK_전표처리일 As String
            S_BK_전표처리일 = _lastCheckDate

            If DateDiff("s", S_BK_전표처리일, S_DATE) > 24 Then
                MsgBox("처리시간 초과 감시로 변경되었습니다. 다시 처리하시기 바랍니다.", MsgBoxStyle.Critical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            Else

                _rowValues(3) = S_DATE
                _rowValues(25) = "현금"
                _rowValues(26) = ""

                _rowValues(9) &= S_변경내용

                ' Removes every occurrence of both markers, so a previously doubled marker is
                ' cleared as well.
                _rowValues(8) = _rowValues(8).Replace("(관)카드결제", "")
                _rowValues(8) = _rowValues(8).Replace("(관)외상승인", "")
                GlobalState.b_결제방식_변경건 = 0

                If 전표내용변경20191010("결제방식(카드), 입금금액(" & Int(Val(_rowValues(30))) & ") -> (현금), 입금금액(0)") = True Then
                    ServerRegistry.Database.ExecuteSQL("update 전표등록 set 접수여부 = 0 where 전표번호 = '" & _slipNumber & "'")
                    If Val(DriverCount) < 2 Then
                        ItemNotifier.NotifyItems(S_DATE)
                    Else
                        해당기사_REC_읽어오기_20191010(GlobalState.branchName, GlobalState.currentSlipNo, ItemNotifier.SecondaryValue)
                        ItemNotifier.NotifyMatchingItemSecondary(S_DATE)
                        ItemNotifier.NotifyNamedItem(S_DATE)

                    End If
                Else
                    MsgBox("전표 결제방식 변경 처리 중 이상이 있습니다." & Chr(13) & Chr(10) & "다시 처리하시기 바랍니다.", MsgBoxStyle.Critical)
                End If
                부분전표가들어왔을경우처리()
                _isMonitoring = False
                감시상태변경()
            End If

        End If

    End Sub

    Private Sub HandleUnusedEvent1(sender As Object, e As EventArgs)

    End Sub
    Private Sub HandleUnusedEvent22(sender As Object, e As EventArgs)


    End Sub
    Private Sub HandleUnusedEvent3(sender As Object, e As EventArgs)

    End Sub
    Private Sub HandleUnusedEvent4(sender As Object, e As EventArgs)

    End Sub
    Private Sub 입금액변경ToolStripMenuItem_Click0(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' A level-1 user with no agency permission number is prompted for one. If it is still 0 after
    ''' the prompt, the new-slip form is not opened.
    ''' </summary>
    Private Sub 전표권한설정ToolStripMenuItem_Click0(sender As Object, e As EventArgs)

        If GlobalState.I_사용자Level = 1 Then
            If GlobalState.I_대리점_권한 = 0 Then
                대리점권한설정_사용자입력하기()
                If GlobalState.I_대리점_권한 = 0 Then MsgBox("대리점 권한번호가 설정되지 않았습니다.", MsgBoxStyle.Critical, "주의 바람") : Exit Sub
            End If
        End If

        ' Both flags are set before Show, so the new-slip form sees new-slip and per-number
        ' creation mode when it loads.
        GlobalState.B_신규전표 = True
        GlobalState.b_전표번호별_생성 = True

        frm_1_2_1_신규전표접수.Show()

    End Sub

    ''' <summary>
    ''' Applies the three stored driver-list widths to DealerGrid3 after clearing SkipColumnResize.
    ''' </summary>
    Public Sub 기사명_SIZE_조절하기_20240607()

        SkipColumnResize = False

        DealerGrid3.Columns(0).Width = GlobalState.S_기사리스트크기_1
        DealerGrid3.Columns(1).Width = GlobalState.S_기사리스트크기_2
        DealerGrid3.Columns(2).Width = GlobalState.S_기사리스트크기_3

        ' The enlarged-screen form's title grid gets the same three widths only when the enlarged
        ' view is in use.
        If GlobalState.b_확대화면사용 = True Then
            frm_1_2_0_지사_기사관리_20211010.S_타이틀.Columns(0).Width = GlobalState.S_기사리스트크기_1
            frm_1_2_0_지사_기사관리_20211010.S_타이틀.Columns(1).Width = GlobalState.S_기사리스트크기_2
            frm_1_2_0_지사_기사관리_20211010.S_타이틀.Columns(2).Width = GlobalState.S_기사리스트크기_3
        End If

    End Sub


End Class
End Namespace
