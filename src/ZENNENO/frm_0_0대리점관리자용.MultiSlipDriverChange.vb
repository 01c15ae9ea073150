' Reassigns a selected slip from its original driver to a newly chosen driver. The method first
' pauses monitoring and rejects slips that are missing, come from another database outside
' query-logging mode, are more than 24 hours old or have more than three matching rows. It then
' records the change against each driver's server and recalculates the commission from the new
' driver's details. The selected row's values in _rowValues are overwritten in place and saved
' through 전표내용변경20191010, after which both drivers are notified. Each exit path sets _isMonitoring
' back to False and calls 감시상태변경.
Imports AppGlobals
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2
Imports ItemNotification

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base amount filled by ReadRecordDetailsExtended for the new driver; it is used either whole
    ''' or as the base for a percentage commission.
    ''' </summary>
    Private _baseAmount As Long
    ''' <summary>
    ''' Card amount taken from column 7 of the selected row.
    ''' </summary>
    Private _cardAmount As Long

    ''' <summary>
    ''' Reads the new driver's id and name from GlobalState.NewDriverId and
    ''' GlobalState.NewDriverName, so these must be set before the call.
    ''' </summary>
    Public Sub 기사변경하기_다중전표선택_기사변경_20150527(ByVal I변경종류 As Integer, ByVal s기사명 As String)
        Dim iCnt As Integer
        Dim sLogMsg As String
        Dim sCountSql As String
        Dim s신규접수번호 As String
        s신규접수번호 = ""
        ' With On Error Resume Next, a failing statement is skipped and execution continues, so
        ' the closing steps still run after a runtime error.
        On Error Resume Next
        ' Sets the flag and calls 감시상태변경 before any work; each early exit below reverses both.
        Me._isMonitoring = True
        Call 감시상태변경()
        '배차시간 체크:접수\배차\출발시간
        Dim i배차시간체크적용여부 As Integer
        i배차시간체크적용여부 = CInt(Val(Me._rowValues(24)))
        If Me._slipNumber = 0 Then
            MsgBox("전표가 없습니다", MsgBoxStyle.Critical) : Me._isMonitoring = False : Call 감시상태변경() : Exit Sub
        End If
        ' A slip whose column 13 differs from the current database name passes only when
        ' GlobalState.logQueries is True.
        If GlobalState.DatabaseName <> Me._rowValues(13) Then
            If GlobalState.logQueries = True Then
            Else
                MsgBox("처리완료건이 아닙니다", MsgBoxStyle.Critical) : Me._isMonitoring = False : Call 감시상태변경() : Exit Sub
            End If
        End If
        Dim s서버 As String : s서버 = ServerRegistry.Database.GetSqlDateTime2()
        Dim sT최초기사접수Time = Me._lastCheckDate
        ' DateDiff with "h" counts hour boundaries crossed, so a gap of 24 passes and a gap of 25
        ' is rejected.
        If DateDiff("h", sT최초기사접수Time, s서버) > 24 Then
            MsgBox("접수일자24시간경과전표", MsgBoxStyle.Critical) : Me._isMonitoring = False : Call 감시상태변경() : Exit Sub
        End If
        sCountSql = "Select count(1) as CNT FROM " & Me._slipNumber & " AND 삭제유무 = 'N'"
        ' Prefixing "0" lets an empty result parse as 0, while "2" becomes "02" and parses as 2.
        iCnt = Long.Parse("0" & ServerRegistry.Database.GetOneValue(sCountSql))
        If iCnt > 3 Then MsgBox("기사변경적용대상건이아님", MsgBoxStyle.Critical) : Me._isMonitoring = False : Call 감시상태변경() : Exit Sub
        _cardAmount = CLng(Val(Me._rowValues(7)))
        _commissionAmount = CLng(Val(Me._rowValues(11)))
        ' Strips hyphens from the date text, so a yyyy-MM-dd value becomes yyyyMMdd.
        GlobalState.SlipDate = Replace(Me._rowValues(6), "-", "", 1, -1, CompareMethod.Binary)
        RowLongValue = CLng(Val(Me._rowValues(17)))
        GlobalState.OriginalDriverName = Me._rowValues(5)
        GlobalState.OriginalDriverId = GetAccountGrid().CurrentRow.Cells("자동배차됨").Value.ToString()
        GlobalState.ReceiptNumber = GetAccountGrid().CurrentRow.Cells("접수번호").Value.ToString()

        _commissionAmount = CLng(Val(Me._rowValues(11)))

        '접수번호로 기사를 등록하고, 전표 할당건을 전표 테이블로 옮기는 작업 진행 함....----------------------
        If GlobalState.logQueries = True Then
            sLogMsg = "모바일관리자접수변경"
        Else
            sLogMsg = "관리자전표변경"
        End If
        Call ReportBuilder.LogMessageStub(_commissionAmount, "접수변경", _slipNumber, sLogMsg, GlobalState.OriginalDriverId, GlobalState.OriginalDriverName)

        Dim sConn As SqlClient.SqlConnection, lServerNo As Long, sReader As SqlClient.SqlDataReader
        Dim SQL As String

        ' Records are written only when the driver id actually changes; reassigning to the same id
        ' skips both saves.
        If GlobalState.OriginalDriverId <> GlobalState.NewDriverId Then
            '원접수가 삭제가 안된 경우... 
            sReader = Nothing : sConn = New SqlClient.SqlConnection : lServerNo = 0
            SQL = ""
            SQL = "Select * from AchroDSP_도착시작전_신규"
            SQL = SQL & " where 접수번호 = '" & Replace(GlobalState.OriginalDriverId, "'", "''") & "'"
            ServerRegistry.Database.GetReader(sConn, SQL, sReader)
            ' Server number falls back to 0 when no row matches the id.
            If sReader.Read Then lServerNo = sReader.Item("DB서버번호") Else lServerNo = 0
            ServerRegistry.Database.CloseReader(sConn, sReader)
            Call RecordLoader.SaveRecordWithCode(lServerNo, GlobalState.OriginalDriverId, _slipNumber, GlobalState.OriginalDriverName, "TDDT토마토", sLogMsg, GlobalState.OperatorName, GlobalState.ReceiptNumber)

            SQL = ""
            SQL = "Select * from AchroDSP_도착시작전_신규"
            SQL = SQL & " where 접수번호 = '" & Replace(GlobalState.NewDriverId, "'", "''") & "'"
            ServerRegistry.Database.GetReader(sConn, SQL, sReader)
            If sReader.Read Then lServerNo = sReader.Item("DB서버번호") Else lServerNo = 0
            ServerRegistry.Database.CloseReader(sConn, sReader)
            ' The new driver's record is saved with SaveRecord, without the code and message
            ' passed for the original driver.
            Call RecordLoader.SaveRecord(lServerNo, GlobalState.NewDriverId, _slipNumber, GlobalState.NewDriverName, GlobalState.OperatorName)
        End If

        Me.FilterGroupBox().Visible = False
        Me._rowValues(1) = "배차됨"
        Me._rowValues(3) = s서버
        If I변경종류 = 1 Then
            Me._rowValues(5) = GlobalState.NewDriverName
        Else
            Me._rowValues(5) = GlobalState.NewDriverName
        End If
        GlobalState.branchName = Me._rowValues(5)
        Me._rowValues(13) = GlobalState.NewDriverId
        ' Fills the amounts, call counts, payment type and new receipt number for the new driver
        ' before the commission is chosen below.
        Call ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, s신규접수번호, GlobalState.NewDriverName, GlobalState.NewDriverId, PaymentType)
        ' PaymentType 1 uses the base amount whole. Otherwise a zero count keeps the flat amount
        ' and a nonzero count applies the rate: with _commissionRate 20 and _baseAmount 15001,
        ' Int(300020 / 100) gives 3000.
        If Me.PaymentType = 1 Then '부분접 인 경우
            _commissionAmount = _baseAmount
        Else
            ' RowIntValueThree chooses between the base amount and count and the secondary amount
            ' and count.
            If Me.RowIntValueThree = 0 Then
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

        GlobalState.NewReceiptNumber = s신규접수번호
        Me._rowValues(19) = GlobalState.NewReceiptNumber

        If _balanceAmount3 >= _commissionAmount Then '기사지급 단가가 성입단가와 같거나 높은 경우!

        Else
        End If

        Me._rowValues(11) = _commissionAmount

        GlobalState.StatusFlag = 1
        GlobalState.retryCount = 2

        ' Appends the operator's note to column 9, keeping earlier remarks.
        Me._rowValues(9) = Me._rowValues(9) & "/" & GlobalState.LoginUserName & "기사변경적용"
        ' The update, push log, index lookups and notifications run only when the save returns
        ' True; otherwise a message is shown.
        If Me.전표내용변경20191010("기사변경") = True Then
            ServerRegistry.Database.ExecuteSQL("Update LK_cmslist set 회비_조정후청구금액 = 0 where idx = ")
            If GlobalState.logQueries Then
                sLogMsg = "접수번호" & Me._rowValues(6) & "지역별 vip 서비스입니다." & Me._rowValues(8) & "]"
            Else
                sLogMsg = "접수번호" & Me._rowValues(6) & "vip 서비스입니다." & Me._rowValues(8)
            End If
            Call ReportBuilder.LogMessageStub(_commissionAmount, "기사변경_푸시보내기", Me._slipNumber, sLogMsg, GlobalState.NewDriverId, GlobalState.NewDriverName)
            Dim i기존기사Idx As Long, i변경기사Idx As Long
            ' SecondaryValue is reset to 0 before each lookup and read straight after, so each
            ' driver's index is captured separately.
            ItemNotifier.SecondaryValue = 0
            Me.해당기사_REC_읽어오기_20191010(GlobalState.OriginalDriverName, GlobalState.OriginalDriverId, ItemNotifier.SecondaryValue)
            i기존기사Idx = ItemNotifier.SecondaryValue : ItemNotifier.SecondaryValue = 0
            Me.해당기사_REC_읽어오기_20191010(GlobalState.NewDriverName, GlobalState.NewDriverId, ItemNotifier.SecondaryValue)
            i변경기사Idx = ItemNotifier.SecondaryValue
            ItemNotifier.NotifyMatchingItem(s서버)
            ItemNotifier.SendObjectReport(GlobalState.OriginalDriverId, i기존기사Idx, GlobalState.NewDriverId, i변경기사Idx, s서버)

        Else
            MsgBox("자료없는 대리점gcm키정보입니다.", MsgBoxStyle.Critical)
        End If

        ' Runs after both outcomes; clearing the slip number afterwards makes a repeat call
        ' without a new selection stop at the zero check.
        Call 부분전표가들어왔을경우처리()
        Me._slipNumber = 0
        Me._isMonitoring = False : Call 감시상태변경()
    End Sub

End Class
End Namespace
