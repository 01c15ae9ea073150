' Records a manual charge for a dealer, store or driver, chosen by _chargeMode, as one
' MONEY_CHANGE_TBL row once the operator confirms it in a message box. The keys it uses
' (_selectedCode, _savedAccount, _driverKey and their backups) are shared with the rest of the
' partial class. Only when SubmissionService.ParseRecord returns the exact completion text does it
' add the charged total to acount_table.money_change_point, log a message entry and increment
' SMS_B. 기본내용읽기 reruns the balance and history loaders, and SqlText escapes every value placed
' inside a quoted SQL literal.
Option Explicit On
Imports System.Windows.Forms
Imports CefSharp
Imports AppGlobals
Imports DataAccess2
Imports Submissions
Imports Mqtt.Bridge
Imports ScriptTools

Namespace ZENNENO
Partial Public Class Frm_01_가상계좌_대리점_상점_기사충전하기
    Inherits Form

    ''' <summary>
    ''' Charge time shown in the completion log text built after a successful charge.
    ''' </summary>
    Private _currentDateTime As String

    Public Sub 충전시행_20250318()
        ' Timestamp, database name and user id are joined with no separator, so the memo and
        ' REG_INFO built from this change every second.
        Dim 기타 As String = Format(Now, "yyyy-MM-dd HH:mm:ss") & GlobalState.DatabaseName & GlobalState.UserId
        Dim memo As String
        memo = ""
        Dim MGB As String
        ' Any mode other than the three listed leaves the method before any prompt or SQL.
        Select Case _chargeMode
            Case "대리점"
                ' Clearing the unused keys leaves only the one that belongs to the dealer mode
                ' filled.
                _savedAccount = ""
                _driverKey = ""
                memo = GlobalState.DatabaseName & vbTab & _selectedCode & vbTab & AmountInput.TextNoComma & vbTab & 기타
                MGB = "INSERT INTO MONEY_CHANGE_TBL (money_list_gb, STS, COM_CODE, TARGET_CODE, BILL, MEMO, ETC_MEMO, REG_INFO, step_gb) VALUES ('0', '0', "
                MGB = MGB & "'" & SqlText(GlobalState.DatabaseName) & "', "
                MGB = MGB & "'" & SqlText(_selectedCode) & "', "
                MGB = MGB & "'" & SqlText(AmountInput.TextNoComma) & "', "
                MGB = MGB & "'" & SqlText(memo) & "', "
                MGB = MGB & "'" & SqlText(memo) & "', "
                ' REG_INFO gets the combined stamp plus a second timestamp from Helpers.
                MGB = MGB & "'" & SqlText(기타) & Helpers.FormatCurrentTimestamp() & "', "
                MGB = MGB & "'임의충전')"

            Case "상점"
                ' The store code is restored from its backup before it is written as TARGET_CODE.
                _selectedCode = _backupStoreCode
                입금_쪽지.Text = _savedAccount
                _driverKey = ""
                memo = GlobalState.DatabaseName & vbTab & _selectedCode & vbTab & _savedAccount & vbTab & AmountInput.TextNoComma & vbTab & 기타
                MGB = "INSERT INTO MONEY_CHANGE_TBL (money_list_gb, STS, COM_CODE, TARGET_CODE, ACCOUNT_KEY, BILL, MEMO, ETC_MEMO, REG_INFO, step_gb) VALUES ('0', '0', "
                MGB = MGB & "'" & SqlText(GlobalState.DatabaseName) & "', "
                MGB = MGB & "'" & SqlText(_selectedCode) & "', "
                MGB = MGB & "'" & SqlText(_savedAccount) & "', "
                MGB = MGB & "'" & SqlText(AmountInput.TextNoComma) & "', "
                MGB = MGB & "'" & SqlText(memo) & "', "
                MGB = MGB & "'" & SqlText(memo) & "', "
                MGB = MGB & "'" & SqlText(기타) & Helpers.FormatCurrentTimestamp() & "', "
                MGB = MGB & "'임의충전')"

            Case "기사"
                ' In driver mode the target code is taken from _backupAmount, and the driver key
                ' goes into ACCOUNT_KEY.
                _selectedCode = _backupAmount
                입금_쪽지.Text = _driverKey
                _savedAccount = ""
                memo = GlobalState.DatabaseName & vbTab & _selectedCode & vbTab & _driverKey & vbTab & AmountInput.TextNoComma & vbTab & 기타
                MGB = "INSERT INTO MONEY_CHANGE_TBL (money_list_gb, STS, COM_CODE, TARGET_CODE, ACCOUNT_KEY, BILL, MEMO, ETC_MEMO, REG_INFO, step_gb) VALUES ('0', '0', "
                MGB = MGB & "'" & SqlText(GlobalState.DatabaseName) & "', "
                MGB = MGB & "'" & SqlText(_selectedCode) & "', "
                MGB = MGB & "'" & SqlText(_driverKey) & "', "
                MGB = MGB & "'" & SqlText(AmountInput.TextNoComma) & "', "
                MGB = MGB & "'" & SqlText(memo) & "', "
                MGB = MGB & "'" & SqlText(memo) & "', "
                MGB = MGB & "'" & SqlText(기타) & Helpers.FormatCurrentTimestamp() & "', "
                MGB = MGB & "'임의충전')"

            Case Else
                Exit Sub
        End Select

        ' Answering No leaves without writing anything.
        If MsgBox(memo & vbCrLf & vbCrLf & "충전 시행하시겠습니까?", vbYesNo) = vbYes Then
        Else
            Exit Sub
        End If
        If MGB = "" Then
            MsgBox("충전에 문제가 있습니다. 관리자 문의 바랍니다.", vbCritical)
        Else
            Dim tf As String = SubmissionService.ParseRecord(MGB)
            ' ParseRecord's result is matched as exact text, so any change to those server
            ' messages changes which box appears.
            If tf.Equals("입금증정보를 찾지 못했습니다. 관리자 문의바람.") Then
                MsgBox("입금자명과 입금금액이 정확하지 않습니다. 입금금액을 다시 확인해주세요.", vbOKOnly)
            Else
                MsgBox("처리 결과 : " & tf, vbOKOnly)
            End If
            ' Only this exact result text triggers the balance update and the logging below.
            If tf.Equals("임의 충전하기 완료...") Then
                GlobalState.LICENSE = ""
                ' Sums BILL over the rows for this database with the same full memo. Because the
                ' memo holds a one-second timestamp, this is normally just the row written above.
                ' For example, a BILL of 50000 adds 50000, and a point value of NULL counts as 0.
                GlobalState.LICENSE = GlobalState.LICENSE & "update acount_table set " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & "money_change_point = isnull(money_change_point,0) + isnull(( " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & "select sum(convert(bigint, BILL)) from MONEY_CHANGE_TBL " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & "where step_gb='임의충전' " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & "and COM_CODE='" & SqlText(GlobalState.DatabaseName) & "' " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & "and STS='0' " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & "and MEMO='" & SqlText(memo) & "' " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & "and money_list_gb='0' " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & "), 0) " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & "where isnull(com_code,'') <> '' " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & "and com_code='" & SqlText(GlobalState.DatabaseName) & "' " & vbCrLf
                GlobalState.LICENSE = GlobalState.LICENSE & " "
                ' The result of ExecuteSQL is not acted on in either branch.
                If ServerRegistry.Server01.ExecuteSQL(GlobalState.LICENSE) <> -1 Then
                Else

                End If

                Dim DLB As String = "입금증 임의충전 " & CStr(GlobalState.CompanyNo)
                Dim dd As String = ""
                dd = "[임의충전] " & CStr(GlobalState.CompanyNo) & " / 충전일시 : " & _currentDateTime & " / 완료"
                MqttService.MySql_SaveSmsEtc(DLB, dd)
                ' This matches the company by db_name() on the server rather than by
                ' GlobalState.DatabaseName.
                ServerRegistry.Server01.ExecuteSQL("update acount_table set SMS_B = isnull(SMS_B,0) + 1 where com_code = db_name()")
            End If
        End If


    End Sub
    Public Sub 기본내용읽기()
        ' With errors resumed, each later loader still runs if an earlier one raises.
        On Error Resume Next

        상점_기사_가상계좌충전_잔액_원본_읽어오기_20181226()
        가상계좌_상점기사_읽어오기()

        대리점_잔액표시하기_20230314()
        가상계좌_포인트내역보기()

    End Sub

    Private Sub OnDataGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value stays inside its SQL literal, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return Replace(value, "'", "''")
    End Function
End Class
End Namespace
