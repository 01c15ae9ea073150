' Assigns a selected charge to a driver as a multi-assignment withdrawal. It checks that a slip is
' selected and that its stored row count is not above 1, then fills the shared _rowValues row with
' server time, driver name and driver code. It reads the driver's pre-withdrawal balance from the
' items grid, loads the agency and call balances, computes the commission, and checks balances
' unless RetryCount is 1. It finishes by rewriting the slip and calling 충전금액출금하기. Monitoring is
' switched on first, and each rejection turns it off again through _isMonitoring and 감시상태변경.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop.Excel
Imports CefSharp.WinForms
Imports CefSharp
Imports System.Drawing.Printing


Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form






    Public Sub 기사배정하기_다중선택_2023_0626(I배정종류 As Integer, s기사명 As String)
        Dim i확인선택행수, i As Integer
        Dim s작업일 As String
        Dim s선택건수 As String
        Dim s입금자명 As String = ""

        ' The flag is raised before any validation, so every early exit below must clear it and
        ' call 감시상태변경 again.
        _isMonitoring = True
        감시상태변경()


        If _slipNumber = 0 Then
            MsgBox("출금 충전금액을 먼저 선택해 주시기 바랍니다.", MsgBoxStyle.Critical)
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If


        ' Val turns non-numeric text into 0, so only a parsed count above 1 is rejected here.
        i확인선택행수 = Val(_rowValues(24))

        If i확인선택행수 > 1 Then '※주의!!! 변경된 것 추가해야!! 다중배정 소스버전에서는 적용하지 말것
            MsgBox("잘못된 문자포함 또는 다중배정전표버전이 일치하지 않습니다.  영업팀장에게 문의 바랍니다.", MsgBoxStyle.Critical)
            _isMonitoring = False
            감시상태변경()

            Exit Sub
        End If

        s작업일 = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2()
        _rowValues(1) = "다중배정"
        _rowValues(3) = s작업일 '기사별 충전금등록 일시를 변수로 만듬

        If I배정종류 = 1 Then
            _rowValues(5) = s기사명
        Else '4 추가배정
            _rowValues(5) = s기사명
        End If

        AppGlobals.GlobalState.branchName = _rowValues(5)
        ' The driver code comes from _defaultAgentCode when either 추가기사테이블태그 flag is set,
        ' otherwise from DatabaseName. It is used for the grid match and for the detail read
        ' below.
        If AppGlobals.GlobalState.추가기사테이블태그_mri Or AppGlobals.GlobalState.추가기사테이블태그_fsh Then
            s선택건수 = _defaultAgentCode
        Else
            s선택건수 = AppGlobals.GlobalState.DatabaseName
        End If
        _rowValues(13) = s선택건수

        ' Reset to 0, so it stays 0 when no row matches both trimmed name and code. The first
        ' match wins.
        ItemNotification.ItemNotifier.SecondaryValue = 0
        If GetItemsGrid2().RowCount > 0 Then
            For i = 0 To GetItemsGrid2().RowCount - 1
                If (s기사명.Trim = GetItemsGrid2().Rows(i).Cells("기사명").Value.ToString().Trim) And (s선택건수.Trim = GetItemsGrid2().Rows(i).Cells("기사코드").Value.ToString().Trim) Then
                    ItemNotification.ItemNotifier.SecondaryValue = GetItemsGrid2().Rows(i).Cells("기사출금전잔액").Value
                    Exit For
                End If
            Next
        End If

        _rowValues(9) = _rowValues(9) + "   " + "기사 출금전 잔액"
        App.DataAccess.ReportBuilder.LoadCounters(_agencyBalance, AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.trans_대리점인덱스명, _callBalance)
        ' With RetryCount 1, the agency and call balance checks are skipped entirely.
        If AppSettings.Defaults.RetryCount = 1 Then
        Else
            대리점_잔액표시_20240923(1)
            If _agencyBalance < 1 Then
                MsgBox("대리점 계좌 잔액이 없어 다중배정 입금내역에 대한 출금 실패했습니다.", MsgBoxStyle.Critical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If
            If AppGlobals.GlobalState.대리점관리자 = True And _callBalance < 1 Then '본사출금 없이 본사출금으로 기사배정하는 것을 방지
                MsgBox("본사를 통한 출금입력 후 본사출금으로 배정바랍니다.", MsgBoxStyle.Critical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If
        End If


        App.DataAccess.ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, s입금자명, AppGlobals.GlobalState.branchName, s선택건수, PaymentType)

        Dim diff_day As Integer


        ' PaymentType 1 uses the base amount unchanged. Otherwise RowIntValueThree picks the base
        ' or the secondary pair, and a count of 0 keeps that amount as is. A nonzero count applies
        ' the rate as a truncated percent: rate 20 on 15,003 gives Int(3000.6) = 3000.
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

        AppGlobals.GlobalState.trans_추가배정금액 = s입금자명


        _rowValues(19) = AppGlobals.GlobalState.trans_추가배정금액 '20210124

        _rowValues(11) = _commissionAmount
        If AppSettings.Defaults.RetryCount = 1 Then
        Else
            ' An equal balance passes. Only a driver balance below the commission stops the
            ' assignment.
            If _balanceAmount3 >= _commissionAmount Then '20150502 잔액이 부족할 경우 메시지 안내후 아무 처리없이 종료
            Else
                MsgBox("기사잔액을 초과하는 배정금은 선택배정 할 수 없습니다. 영업팀장에게 문의바랍니다.", MsgBoxStyle.Critical)
                _isMonitoring = False
                감시상태변경()

                Exit Sub
            End If

            ' The agency balance is compared with trans_추가배정금, not with the commission computed
            ' above.
            If _agencyBalance >= AppGlobals.GlobalState.trans_추가배정금 Then '20150502 대리점계좌잔액이 부족할 경우 메시지 안내후 아무 처리없이 종료


            Else
                MsgBox("대리점 입금액을 초과하는 배정금은 선택배정 할 수 없습니다. 영업팀장에게 문의바랍니다.", MsgBoxStyle.Critical)
                _isMonitoring = False
                감시상태변경()
                Exit Sub
            End If

        End If

        _rowValues(11) = "추가배정금액"
        _rowValues(20) = s작업일
        _rowValues(21) = "추가입금자"
        _rowValues(22) = "0"


        AppGlobals.GlobalState.추가기사찾은행 = 1
        AppGlobals.GlobalState.retryCount = 1

        Dim s날짜, s작업시각_5자만 As String

        s날짜 = ScriptTools.Helpers.FormatCurrentTimestamp()
        ' Mid is 1-based and takes five characters from position 12. The text comparisons below
        ' only work if these read as zero-padded "HH:mm".
        s작업시각_5자만 = Mid(s날짜, 12, 5)
        ' A text comparison: "17:00" and later, or anything before "10:00" such as "09:59", counts
        ' as outside the window.
        If s작업시각_5자만 >= "17:00" Or s작업시각_5자만 < "10:00" Then

            Dim s익일오전10시이후선택행 As String
            s익일오전10시이후선택행 = Format(GetAccountGrid().Rows(AppGlobals.GlobalState.추가최대행수).Cells("일시").Value, "yyyy-MM-dd")
            ' DateDiff "D" counts calendar-day boundaries. _dayDifference is only updated inside
            ' this window and otherwise keeps its earlier value.
            diff_day = DateDiff("D", s익일오전10시이후선택행, s날짜)
            _dayDifference = diff_day
        End If
        ' On success, the matching _doc rows are deleted before the withdrawal runs, and
        ' monitoring is left on.
        If 전표내용변경20191010(2) = True Then
            DataAccess2.ServerRegistry.Server01.ExecuteSQL("delete from _doc where (c41=0) and (c25='2')")
            Call 충전금액출금하기()
        Else
            MsgBox("출금기록정보 문제로 출금실패했습니다. 영업팀장에게 문의바랍니다.", MsgBoxStyle.Critical)
            _isMonitoring = False
            감시상태변경()
        End If

    End Sub

End Class
End Namespace
