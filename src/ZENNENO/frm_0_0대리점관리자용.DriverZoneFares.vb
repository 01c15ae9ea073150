' Manages a driver's per-zone fares and related record work on the agency-manager form. The loader
' reads one delimited string for the current database name and driver code, splits it into six
' rates shown in six number boxes, and rebuilds a canonical copy as the saved baseline. The save
' routine builds the same string from the boxes and writes only when it differs from that
' baseline, so the loader must run before saving. Other handlers log and clear a menu-chosen work
' item while switching the monitoring flag, and copy the account grid's current row into form and
' global state.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2.ServerRegistry

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Baseline in the canonical "|a|b|c|,d,e,f," form, set by the loader and after each save
    ''' attempt; the save routine compares against it to decide whether anything changed.
    ''' </summary>
    Private _savedZoneFareText As String

    ''' <summary>
    ''' Acts only for ToolStripMenuItem senders; the item's text is both the logged change and the
    ''' WORK_ITEM matched by the update.
    ''' </summary>
    Private Sub RecordMenuSelection(sender As Object, e As EventArgs)
        If Not TypeOf sender Is ToolStripMenuItem Then Return

        Dim menuItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim sGonggi As String
        ' The prior flag is kept so it can be restored after the work, with monitoring forced on
        ' in the meantime.
        Dim bPrevMonitoring As Boolean = _isMonitoring
        _isMonitoring = True
        감시상태변경()

        sGonggi = Database.GetSqlDateTime2()

        Dim sCHANGE As String = menuItem.Text

        ' The log entry is written before the update runs, so it is recorded even if the update
        ' then fails.
        RecordLoader.InsertLogEntry("CL5", "운행전환항목설정", "업무변경", sCHANGE, 1, "유류비업무설정")

        GlobalState.sSQL = " UPDATE Car_Set_CALCULATE_SUB_DRIVER "
        GlobalState.sSQL = GlobalState.sSQL & vbCrLf & " SET  BONBU_CEO_NO = ''   " '            삭제가 목적이므로 의미 없음 
        ' Single quotes are doubled so names containing an apostrophe stay inside the SQL literal.
        GlobalState.sSQL = GlobalState.sSQL & vbCrLf & " WHERE BONBU_CEO_NO = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' "
        GlobalState.sSQL = GlobalState.sSQL & vbCrLf & " AND WORK_ITEM = '" & Replace(sCHANGE, "'", "''") & "' "
        ' Only an affected-row count of exactly 1 takes the success branch; zero or several
        ' matching rows fall into the failure branch, which does nothing.
        If Database.ExecuteSQL(GlobalState.sSQL) = 1 Then

        Else
            ' 저장에 실패 
        End If
        ' 감시상태변경 toggles the flag, so it is set to the opposite of its earlier value and the
        ' toggle restores that value, only on a normal return from the steps above.
        _isMonitoring = Not bPrevMonitoring
        감시상태변경()

    End Sub

    Private Sub OnPlaceholderClick5(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Fills the six zone boxes from the stored fare text for the current driver and sets the
    ''' baseline that the save routine compares against.
    ''' </summary>
    Public Sub 기사_추가설정_구간요금_읽어오기()
        Dim sSQL As String = ""
        _zoneFareText = ""
        sSQL = " SELECT FLD_GISA_TARIF, FLD_GISA_TARIF_CHANGE, FLD_CR_RANGING_CHANGED "
        sSQL = sSQL & vbCrLf & " FROM TB_DRIVER_INFO "
        sSQL = sSQL & vbCrLf & " WHERE bonbu_ceo_no = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' AND center_code = '" & Replace(_driverCode, "'", "''") & "'"

        _zoneFareText = Database.GetOneValue(sSQL)
        _savedZoneFareText = _zoneFareText
        ' Rates and boxes are cleared first so a driver with no stored text shows empty boxes
        ' instead of the previous driver's values.
        _zone1Rate = ""
        _zone2Rate = ""
        _zone3Rate = ""
        _zone4Rate = ""
        _zone5Rate = ""
        _zone6Rate = ""

        CType(GetNumberInput02(), TextBox).Text = _zone1Rate
        CType(quantityInput, TextBox).Text = _zone2Rate
        CType(GetNumberInput04(), TextBox).Text = _zone3Rate
        CType(AmountInput, TextBox).Text = _zone4Rate
        CType(GetNumberInput01(), TextBox).Text = _zone5Rate
        CType(GetNumberInput03(), TextBox).Text = _zone6Rate

        If _zoneFareText.Trim <> "" Then
            '  글자속에 콤마가 있는 것으로 필드에 기록된 숫자가 들어있어야 한다. 
            RecordLoader.TryExtractBetweenSilently(_zoneFareText, "|", ",", _zone1Rate)
            RecordLoader.TryExtractBetweenSilently(_zoneFareText, "|", ",", _zone2Rate)
            RecordLoader.TryExtractBetweenSilently(_zoneFareText, "|", ",", _zone3Rate)
            RecordLoader.TryExtractBetweenSilently(_zoneFareText, "|", ",", _zone4Rate)
            RecordLoader.TryExtractBetweenSilently(_zoneFareText, "|", ",", _zone5Rate)
            RecordLoader.TryExtractBetweenSilently(_zoneFareText, "|", ",", _zone6Rate)
        End If

        CType(GetNumberInput02(), TextBox).Text = _zone1Rate
        CType(quantityInput, TextBox).Text = _zone2Rate
        CType(GetNumberInput04(), TextBox).Text = _zone3Rate
        CType(AmountInput, TextBox).Text = _zone4Rate
        CType(GetNumberInput01(), TextBox).Text = _zone5Rate
        CType(GetNumberInput03(), TextBox).Text = _zone6Rate

        ' Rebuilt from the boxes rather than kept as the raw stored text so it matches exactly
        ' what the save routine builds; boxes 100, 200, 300, 400, 500, 600 give
        ' "|100|200|300|,400,500,600,", and an empty box becomes 0 through Val.
        _savedZoneFareText = "|" & Val(GetNumberInput02().TextNoComma) & "|" & _
        Val(quantityInput.TextNoComma) & "|" & _
        Val(GetNumberInput04().TextNoComma) & "|"

        _savedZoneFareText = _savedZoneFareText & "," & Val(AmountInput.TextNoComma) & "," & _
        Val(GetNumberInput01().TextNoComma) & "," & _
        Val(GetNumberInput03().TextNoComma) & ","

    End Sub

    ''' <summary>
    ''' Saves the six zone boxes for the current driver, but only when they differ from the baseline
    ''' set by the loader.
    ''' </summary>
    Public Sub 기사_해당기사_요금구간설정_내용기록()

        Dim sSQL As String = ""
        _zoneFareText = "|" & Val(GetNumberInput02().TextNoComma) & "|" & _
        Val(quantityInput.TextNoComma) & "|" & _
        Val(GetNumberInput04().TextNoComma) & "|"

        _zoneFareText = _zoneFareText & "," & Val(AmountInput.TextNoComma) & "," & _
        Val(GetNumberInput01().TextNoComma) & "," & _
        Val(GetNumberInput03().TextNoComma) & ","

        Dim bSaveFailed As Boolean = False
        ' Unchanged values skip both writes and every message.
        If Not _savedZoneFareText = _zoneFareText Then
            sSQL = " UPDATE TB_DRIVER_INFO "
            sSQL = sSQL & vbCrLf & " SET   FLD_GISA_TARIF_CHANGE_DATE = NOW() "
            sSQL = sSQL & vbCrLf & " WHERE bonbu_ceo_no = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' AND center_code = '" & Replace(_driverCode, "'", "''") & "'"
            ' LIMIT 1 caps the update at one row if several rows share the same keys.
            sSQL = sSQL & vbCrLf & " LIMIT 1 "
            ' Here any result other than -1 counts as success, including zero affected rows.
            If Database.ExecuteSQL(sSQL) <> -1 Then

            Else
                ' 저장에 실패 
                bSaveFailed = True
                MsgBox("기사 구간요금 'TB_DRIVER_INFO 요금테이블에 변경내용 저장 실패했습니다." _
                      , MsgBoxStyle.Critical)
            End If
            sSQL = ""
            ' The change-log row stores the new fare string, the driver code and the current user,
            ' with '9' in the NEW column.
            sSQL = "INSERT INTO 운행전환항목설정 (`업무`, `전환키값`, `지사`, `전송시행코드`, `전환항목`, `전환내용`, `사업소`, `작성일`, `NEW`) "
            sSQL = sSQL & vbCrLf & " VALUES "
            sSQL = sSQL & vbCrLf & " ("
            sSQL = sSQL & vbCrLf & "'기사추가정보',"
            sSQL = sSQL & "'" & Replace(GlobalState.DatabaseName, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(_driverCode, "'", "''") & "',"
            sSQL = sSQL & "'DRIVER_INFO',"
            sSQL = sSQL & "'유류비설정',"
            sSQL = sSQL & "'" & _zoneFareText & "',"
            sSQL = sSQL & "'" & Replace(GlobalState.CurrentUser, "'", "''") & "',"
            sSQL = sSQL & "NOW(), '9')"

            If Database.ExecuteSQL(sSQL) <> -1 Then
            Else
                bSaveFailed = True
                MsgBox("기사 구간요금 운행전환항목설정 테이블에 변경내용 저장 실패했습니다." _
                      , MsgBoxStyle.Critical)
            End If
            ' The baseline advances even when a write failed, so saving again without editing the
            ' boxes writes nothing.
            _savedZoneFareText = _zoneFareText
            ' 해당 기사 구간요금 설정 내용 기록 2015 0 9 

            If Not bSaveFailed Then
                ' The success message appears only when neither write returned -1.
                MsgBox("기사 추가설정_구간요금 설정 내용이 변경 되었습니다.")
            End If
        End If

    End Sub
    Private Sub OnSaveButtonClick(sender As Object, e As EventArgs)
        기사_해당기사_요금구간설정_내용기록()
    End Sub
    ''' <summary>
    ''' Only shows a message; nothing is checked or saved.
    ''' </summary>
    Private Sub OnZoneFareCheckClick(sender As Object, e As EventArgs)
        MsgBox("기사 추가설정_구간요금 변경 내용 확인중 입니다.")
    End Sub
    ''' <summary>
    ''' Copies the account grid's current row into row arrays, form fields and global state, then
    ''' hands them to the text boxes.
    ''' </summary>
    Public Sub 선택전표내용접수내용자료전달하기20141112()

        ' Any failing line, such as a missing column, an empty cell or a failed conversion, is
        ' skipped silently, leaving that target with its previous value.
        On Error Resume Next

        Dim i As Integer

        ' Indices 0 to 34, so the first 35 cells are copied as strings into both arrays.
        For i = 0 To 34
            _rowValues(i) = GetAccountGrid().CurrentRow.Cells(i).Value.ToString
            RowCopyValues(i) = GetAccountGrid().CurrentRow.Cells(i).Value.ToString
        Next i

        '변수에 변수에 텍스트박스를 통해서 입력될 수 있는 형태로 변환 시켜 주어야 함 
        _rowValues(7) = Int(GetAccountGrid().CurrentRow.Cells("콜번호").Value) '7번째
        _commissionRate = Int(GetAccountGrid().CurrentRow.Cells("기사코드").Value) 'DRIVER_Code  5번째
        RowCopyValues(7) = _rowValues(7)

        _rowValues(11) = Int(GetAccountGrid().CurrentRow.Cells("거래처코드").Value) '11번째
        RowCopyValues(11) = _rowValues(11)

        _rowValues(17) = Int(GetAccountGrid().CurrentRow.Cells("카드사코드").Value)
        RowCopyValues(17) = _rowValues(17)

        ' 추가정보에서 사용하는 부분 err1, err2. err33. err4.errsum, m3. m2. m1 
        _slipNumber = Val(GetAccountGrid().CurrentRow.Cells("realmoney").Value.ToString) ' 추가정보에서 보여지는 금액이 KeyAutoNum 과 동일함 
        ExpectedReceiptNo = _slipNumber
        ' The prefix is removed, so "전표-0001" is stored as "0001".
        GlobalState.SlipDate = Replace(GetAccountGrid().CurrentRow.Cells("전표번호").Value.ToString, "전표-", "")

        RowLongValue = CLng(GetAccountGrid().CurrentRow.Cells("파트너르월").Value)
        RowLongCopy = RowLongValue

        RowIntValueFive = CInt(GetAccountGrid().CurrentRow.Cells("배차상태").Value)
        GlobalState.branchName = GetAccountGrid().CurrentRow.Cells("청구월").Value.ToString
        GlobalState.slipCategory = GetAccountGrid().CurrentRow.Cells("분류").Value.ToString

        GlobalState.originalSlipNo = GetAccountGrid().CurrentRow.Cells("확인일반").Value.ToString


        ' "HH" is a 24-hour hour, so 13:05:00 formats as 13:05:00.
        _lastCheckDate = Format(GetAccountGrid().CurrentRow.Cells("입금확인").Value, "yyyy-MM-dd HH:mm:ss")

        RowIntValueThree = CInt(GetAccountGrid().CurrentRow.Cells("실입금").Value)
        RowIntValueTwo = CInt(GetAccountGrid().CurrentRow.Cells("세금계산서발행금액").Value)

        RowIntValueOne = CInt(GetAccountGrid().CurrentRow.Cells("세금계산서번호").Value)

        PaymentType = CInt(GetAccountGrid().CurrentRow.Cells("기존외상금액").Value)
        DriverCount = CStr(GetAccountGrid().CurrentRow.Cells("실입금").Value)


        '  123 바로 밑의 기본요금 
        GlobalState.basicFare = CLng(Val(GetAccountGrid().CurrentRow.Cells("킬로금액숫자").Value.ToString) * 1000)
        RowGuidText = GetAccountGrid().CurrentRow.Cells("장거리일반할인").Value.ToString

        ' Both labels show the same number, since ExpectedReceiptNo was copied from _slipNumber.
        GetRegionLabel().Text = CStr(_slipNumber)

        GetAmountLabel5().Text = CStr(ExpectedReceiptNo)

        GlobalState.billedTotal = GetAccountGrid().CurrentRow.Cells("청구요금합계").Value.ToString
        GlobalState.slipTotal = GetAccountGrid().CurrentRow.Cells("전표합계").Value.ToString
        GlobalState.totalAmount = GetAccountGrid().CurrentRow.Cells("합계금액").Value.ToString

        GlobalState.currentSlipNo = GetAccountGrid().CurrentRow.Cells("전표마감일").Value.ToString
        GlobalState.dispatchDateValue = CInt(GetAccountGrid().CurrentRow.Cells("배차일자").Value)
        RowRemarkText = GetAccountGrid().CurrentRow.Cells("비고").Value.ToString
        GlobalState.slipCloseTime = CDate(GetAccountGrid().CurrentRow.Cells("전표마감시간").Value)
        RowCodeText = GetAccountGrid().CurrentRow.Cells("전표작성일").Value.ToString
        RowNoteText = GetAccountGrid().CurrentRow.Cells("계산서발행일자").Value.ToString
        RowMemoText = GetAccountGrid().CurrentRow.Cells("수금요청일자").Value.ToString


        GlobalState.PaymentAmount = CLng(GetAccountGrid().CurrentRow.Cells("원금액").Value.ToString)

        ' This is the last field set before the values are moved into text boxes, so that call
        ' sees every value assigned above.
        _vehicleText = GetAccountGrid().CurrentRow.Cells("합계금액").Value.ToString

        변수내용을text로옮기기()

    End Sub

End Class
End Namespace
