' Reassigns the selected slip to the driver named by the two global admin-grade fields, and
' switches whether the driver app shows the dispatch call fee. 기사변경하기 sets _isMonitoring, runs a
' chain of guards, moves stored records from the current owner to the new one, rewrites the row
' array _rowValues, then saves the slip and notifies both sides. Every exit path, including the
' error handler, clears _isMonitoring and calls 감시상태변경 again, so the two calls always come in
' pairs. The fee toggle asks for confirmation and puts the checkbox back when the user declines.
Imports NumberInputControl
Imports CefSharp
Imports System.Data.SqlClient
Imports MqttLib
Imports DataAccess2
Imports AppGlobals
Imports App.DataAccess
Imports App.Configuration
Imports ItemNotification

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Sub 기사변경하기(ByVal I변경종류 As Integer, ByVal s기사명 As String)

        Dim St_work_err As String = ""

        ' From here on, a failing statement stops the routine. Control passes to ErrHandler, which
        ' reports the error and sets monitoring back before leaving.
        On Error GoTo ErrHandler

        ' Monitoring is raised before any check. Each early exit below must lower it again, or the
        ' form stays in the monitoring state.
        _isMonitoring = True

        Call 감시상태변경()

        Dim Int_T_status As Integer

        Int_T_status = Val(_rowValues(24))

        If _slipNumber = 0 Then
            MsgBox("처리할 자료가 선택되질 않았습니다. 확인해주시기 바랍니다.", MsgBoxStyle.Critical)
            _isMonitoring = False
            Call 감시상태변경()
            Exit Sub
        End If

        Dim st_Sql As String = "select Int_Kil_Monitoring_gi_sahng from Tbl_기사별_거래_감시용 " & _
                " WHERE Kil_Monitoring_Batch_update_number = '" & _slipNumber & "'"

        ' The query value is parsed as a number with a resource-string prefix. If parsing fails,
        ' control jumps to ErrHandler rather than reaching the guard. Values above 3 are refused
        ' as mixed slips.
        Dim Int_t_sang_hu_gubun As Integer = Long.Parse(StringTable.StringTable.GetResourceString(638446) & ServerRegistry.Server01.GetOneValue(st_Sql))

        If Int_t_sang_hu_gubun > 3 Then
            MsgBox("전표 혼합 건이므로 변경 불가능합니다.", MsgBoxStyle.Critical)
            _isMonitoring = False
            Call 감시상태변경()
            Exit Sub
        End If

        ' Column 13 holds the slip's database. A slip from another database passes only while
        ' logQueries is True; otherwise the routine stops.
        If GlobalState.DatabaseName <> _rowValues(13) Then
            If GlobalState.logQueries = True Then

            Else
                MsgBox("전체 검색에서만 타기사 배차 가능합니다.", MsgBoxStyle.Critical)
                _isMonitoring = False
                Call 감시상태변경()
                Exit Sub
            End If
        End If

        Dim St_t_date_time As String = ServerRegistry.Server01.GetSqlDateTime2
        Dim dt2 As String = _lastCheckDate

        ' DateDiff with "h" counts hour boundaries crossed, not elapsed time. From 10:00 on one
        ' day to 11:30 the next gives 25, which is refused; 10:00 to 10:59 the next day gives 24,
        ' which passes.
        If DateDiff("h", dt2, St_t_date_time) > 24 Then
            MsgBox("24시간이 지난 전표는 변경이 되지 않습니다. ", MsgBoxStyle.Critical)
            _isMonitoring = False
            Call 감시상태변경()
            Exit Sub
        End If

        Call ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, St_work_err, GlobalState.St_GLOBAL_ADMIN_GRADE_007, GlobalState.St_GLOBAL_ADMIN_GRADE_008, PaymentType)

        ' Commission rule: PaymentType 1 charges the base amount flat. Otherwise the base or
        ' secondary amount is used, depending on RowIntValueThree. A zero count charges that
        ' amount flat; a nonzero count charges a rate percentage, truncated by Int. Rate 15 on
        ' 12345 gives 1851.75, so 1851.
        If PaymentType = 1 Then
            _commissionAmount = _baseAmount
        Else

            If RowIntValueThree = 0 Then

                If CallCount = 0 Then
                    _commissionAmount = _baseAmount
                Else
                    _commissionAmount = Int(_commissionRate * _baseAmount / 100)
                End If
            Else

                If _secondaryCount = 0 Then
                    _commissionAmount = _secondaryAmount
                Else
                    _commissionAmount = Int(_commissionRate * _secondaryAmount / 100)
                End If

            End If

        End If

        ' When the balance is below the commission, the change is blocked unless
        ' St_Auto_Plus_Minus is nonzero.
        If _balanceAmount3 < _commissionAmount Then
            If GlobalState.St_Auto_Plus_Minus = 0 Then
                MsgBox("시간이 많이 남아서 추가 할증을 적용할 수 없습니다.", MsgBoxStyle.Critical)
                _isMonitoring = False
                Call 감시상태변경()
                Exit Sub
            End If
        End If

        ' Column 11 replaces the commission computed above, so the log call below records the
        ' row's own amount.
        _cardAmount = Val(_rowValues(7))
        _commissionAmount = Val(_rowValues(11))
        GlobalState.SlipDate = Replace(_rowValues(6), StringTable.StringTable.GetResourceString(638740), "")
        RowLongValue = Val(_rowValues(17))

        GlobalState.In_Kil_Monitoring_Ha_Sayong_kil_RESERVED_1 = _rowValues(5)

        ' If the grid has no current row, this line throws and control goes to ErrHandler.
        GlobalState.In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1 = GetAccountGrid().CurrentRow.Cells("In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1").Value.ToString

        _commissionAmount = Val(_rowValues(11))

        Dim prg_list As String
        If GlobalState.logQueries = True Then
            prg_list = "일반전체용"
        Else
            prg_list = "기사지정용"
        End If

        Call ReportBuilder.LogMessageStub(_commissionAmount, "후불처리", _slipNumber, prg_list, GlobalState.In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1, GlobalState.In_Kil_Monitoring_Ha_Sayong_kil_RESERVED_1)

        ' Stored records move only when the current owner differs from the target. For each side,
        ' the first matching row gives a record number, or 0 when none is found, and the reader is
        ' closed before the save that uses it.
        If GlobalState.In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1 <> GlobalState.St_GLOBAL_ADMIN_GRADE_008 Then
            Dim conn As SqlConnection
            Dim rec_No As Long
            Dim reader As SqlDataReader
            Dim sql As String

            reader = Nothing
            conn = New SqlConnection()
            rec_No = 0
            sql = ""
            sql = StringTable.StringTable.GetResourceString(638816)
            sql = sql & StringTable.StringTable.GetResourceString(638930) & Replace(GlobalState.In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1, "'", "''") & StringTable.StringTable.GetResourceString(638962)
            Call ServerRegistry.Server01.GetReader(conn, sql, reader)
            If reader.Read() Then
                rec_No = CLng(reader(StringTable.StringTable.GetResourceString(638970)))
            Else
                rec_No = 0
            End If
            Call ServerRegistry.Server01.CloseReader(conn, reader)
            Call RecordLoader.SaveRecordWithCode(rec_No, GlobalState.In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1, _slipNumber, GlobalState.In_Kil_Monitoring_Ha_Sayong_kil_RESERVED_1, StringTable.StringTable.GetResourceString(638982), prg_list, GlobalState.St_Work_User_Id, GlobalState.St_Work_User_Name)

            sql = ""
            sql = StringTable.StringTable.GetResourceString(638988)
            sql = sql & StringTable.StringTable.GetResourceString(639102) & Replace(GlobalState.St_GLOBAL_ADMIN_GRADE_008, "'", "''") & StringTable.StringTable.GetResourceString(639134)
            Call ServerRegistry.Server01.GetReader(conn, sql, reader)
            If reader.Read() Then
                rec_No = CLng(reader(StringTable.StringTable.GetResourceString(639142)))
            Else
                rec_No = 0
            End If
            Call ServerRegistry.Server01.CloseReader(conn, reader)
            Call RecordLoader.SaveRecord(rec_No, GlobalState.St_GLOBAL_ADMIN_GRADE_008, _slipNumber, GlobalState.St_GLOBAL_ADMIN_GRADE_007, GlobalState.St_Work_User_Id)
        End If

        FilterGroupBox().Visible = False

        ' The row is rewritten for the new owner. Columns 5 and 13 get the target identifiers, and
        ' column 3 gets the server time read earlier. Both branches of the I변경종류 test assign the
        ' same value.
        _rowValues(1) = "전표변경"

        _rowValues(3) = St_t_date_time

        If I변경종류 = 1 Then
            _rowValues(5) = GlobalState.St_GLOBAL_ADMIN_GRADE_007
        Else
            _rowValues(5) = GlobalState.St_GLOBAL_ADMIN_GRADE_007
        End If

        GlobalState.branchName = _rowValues(5)

        _rowValues(13) = GlobalState.St_GLOBAL_ADMIN_GRADE_008

        ' The same read and commission rule run again. This time St_work_err is kept as the memo
        ' in column 19, and the balance guard is repeated before the slip is saved.
        Call ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, St_work_err, GlobalState.St_GLOBAL_ADMIN_GRADE_007, GlobalState.St_GLOBAL_ADMIN_GRADE_008, PaymentType)

        If PaymentType = 1 Then
            _commissionAmount = _baseAmount
        Else

            If RowIntValueThree = 0 Then

                If CallCount = 0 Then
                    _commissionAmount = _baseAmount
                Else
                    _commissionAmount = Int(_commissionRate * _baseAmount / 100)
                End If
            Else

                If _secondaryCount = 0 Then
                    _commissionAmount = _secondaryAmount
                Else
                    _commissionAmount = Int(_commissionRate * _secondaryAmount / 100)
                End If

            End If

        End If

        GlobalState.Kil_Monitoring_Reserved_3_MEMO = St_work_err
        _rowValues(19) = GlobalState.Kil_Monitoring_Reserved_3_MEMO

        If _balanceAmount3 < _commissionAmount Then
            If GlobalState.St_Auto_Plus_Minus = 0 Then
                MsgBox("시간이 많이 남아서 추가 할증을 적용할 수 없습니다.", MsgBoxStyle.Critical)
                _isMonitoring = False
                Call 감시상태변경()
                Exit Sub
            End If
        End If

        _rowValues(11) = StringTable.StringTable.GetResourceString(639232)

        ' These globals are set just before the slip update call.
        GlobalState.Kil_Monitoring_Kil_DRundriver_yn = 1
        GlobalState.retryCount = 2
        _rowValues(9) = _rowValues(9) & "," & GlobalState.d_Kil_Monitoring_Reserved_2_TIME & "," '필히 쉼표를 넣어주어야 함.

        ' When the update returns False, the only action is the message about the driver's
        ' withdrawable amount being short. Cleanup still runs afterward.
        If 전표내용변경20191010("접수") = True Then

            Call ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(639268))

            Dim t_01 As String

            ' The log text differs by search mode. Only the first variant closes the quote after
            ' the C code.
            If GlobalState.logQueries = True Then
                t_01 = "일반 전체 배차 및 기사지정 배차에 의한 지정기사처리 : '" & _rowValues(6) & "',대리점 C코드 :'" & _rowValues(8) & "'"
            Else
                t_01 = "기사지정 배차에 의한 전체기사처리 : '" & _rowValues(6) & "',대리점 C코드 :'" & _rowValues(8)
            End If

            Call ReportBuilder.LogMessageStub(_commissionAmount, "기사지정배차또는전체배차에의한처리", _slipNumber, t_01, GlobalState.St_GLOBAL_ADMIN_GRADE_008, GlobalState.St_GLOBAL_ADMIN_GRADE_007)

            ' SecondaryValue is zeroed before each read and copied out right after. aa1 therefore
            ' belongs to the previous owner pair and bb2 to the new pair, and both go into the
            ' report.
            ItemNotifier.SecondaryValue = 0
            Call 해당기사_REC_읽어오기_20191010(GlobalState.In_Kil_Monitoring_Ha_Sayong_kil_RESERVED_1, GlobalState.In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1, ItemNotifier.SecondaryValue)
            Dim aa1 As Long = ItemNotifier.SecondaryValue

            ItemNotifier.SecondaryValue = 0
            Call 해당기사_REC_읽어오기_20191010(GlobalState.St_GLOBAL_ADMIN_GRADE_007, GlobalState.St_GLOBAL_ADMIN_GRADE_008, ItemNotifier.SecondaryValue)
            Dim bb2 As Long = ItemNotifier.SecondaryValue

            ItemNotifier.NotifyMatchingItem(St_t_date_time)

            ItemNotifier.SendObjectReport(GlobalState.In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1, aa1, GlobalState.St_GLOBAL_ADMIN_GRADE_008, bb2, St_t_date_time)

        Else
            MsgBox("해당되는 기사님의 출금 가능 금액이 모자라서 전표를 할당할 수 없습니다.", MsgBoxStyle.Critical)

        End If

        ' Cleanup runs whether or not the slip was saved. Zeroing _slipNumber makes a repeated
        ' call stop at the first guard.
        Call 부분전표가들어왔을경우처리()
        _slipNumber = 0

        _isMonitoring = False

        Call 감시상태변경()

        ' This exit keeps the normal path from falling into ErrHandler.
        Exit Sub

ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        _isMonitoring = False
        Call 감시상태변경()

    End Sub

    ''' <summary>
    ''' The checkbox state is read after the click. A Yes keeps it and pushes the matching flag to
    ''' the app through 기사_기사앱_목적지거리표시. A No restores the previous check state and flag without
    ''' calling the app.
    ''' </summary>
    Private Sub HandleDistanceToggle(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim aaa As Boolean

        If GetAutoSaveCheckBox2().Checked Then
            ' Checked means the fee is hidden, so Yes stores 1 and sends 1.
            aaa = MsgBox("기사님 APP에서 배차 탁송 콜요금을 표시하지 않는 것으로 바꾸시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If aaa Then
                GetAutoSaveCheckBox2().Checked = True
                GlobalState.gn_App_Draw_Allocate_Call_fee_yn = 1
                Call 기사_기사앱_목적지거리표시(1)
            Else
                GetAutoSaveCheckBox2().Checked = False
                GlobalState.gn_App_Draw_Allocate_Call_fee_yn = 0
            End If
        Else
            ' Unchecked means the fee is shown, so Yes stores 0 and sends 0.
            aaa = MsgBox("기사님 APP에서 배차 탁송 콜요금을 표시하는 것으로 바꾸시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If aaa Then

                GetAutoSaveCheckBox2().Checked = False

                GlobalState.gn_App_Draw_Allocate_Call_fee_yn = 0
                Call 기사_기사앱_목적지거리표시(0)
            Else

                GetAutoSaveCheckBox2().Checked = True

                GlobalState.gn_App_Draw_Allocate_Call_fee_yn = 1

            End If

        End If
    End Sub


End Class
End Namespace
