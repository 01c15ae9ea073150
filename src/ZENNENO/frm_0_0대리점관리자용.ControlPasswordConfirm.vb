' Saves and logs a retained point balance, checks an entered password before reissuing virtual
' accounts, moves a panel on another form, and batch-updates virtual bank account records. SQL
' text is built by concatenating strings, and each text value passes through SQL문자열값. The password
' check relies on shared GlobalState fields: the dialog fills in the entered password, and the
' check compares it before calling the reissue routine.
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Inserts the retained balance, then logs the same amount. A failed insert shows a message
    ''' and is not logged.
    ''' </summary>
    Public Sub 대리점금액유지잔액저장(L_대리점포인트유지잔액 As Long)

16:        GlobalState.sSQL = "insert into t_limit_econtract_paybacklist_20250101_20250610_plus " & vbNewLine
17:        GlobalState.sSQL = GlobalState.sSQL & " set p_coID = " & L_대리점포인트유지잔액 & "," & vbNewLine
20:        GlobalState.sSQL = GlobalState.sSQL & " coName = '" & SQL문자열값(GlobalState.DatabaseName) & "' "

52:        If ServerRegistry.Server01.ExecuteSQL(GlobalState.sSQL) = -1 Then
            ' A return value of -1 from ExecuteSQL counts as failure; the method leaves before the
            ' log call, so a failed save is never logged.
            MsgBox("대리점포인트 유지잔액 저장에 실패했습니다.", vbCritical)
            Exit Sub
        Else

        End If

        Dim 로컬ID As String = "sample_user"
        Dim 로컬PW As String = "<DB_PASSWORD>"

        Dim 로컬DB As String = ""
        Dim 로컬KEY As String = GlobalState.DatabaseName

        Dim 로컬SQL As String = ""

        ' The log entry receives the same balance that was passed in, keyed by the current
        ' DatabaseName.
        RecordLoader.InsertLogEntry(로컬ID, 로컬PW, 로컬DB, 로컬KEY, L_대리점포인트유지잔액, 로컬SQL)

    End Sub

    Private Sub OnMoveTimerTick(sender As Object, e As EventArgs)

        ' Each tick moves the other form's panel down one pixel and shows its new Top, so a Top of
        ' 100 becomes 101 and the label reads "101".
        frm_상점_기사_가상계좌할당하기2021.GetMainPanel3().Top = frm_상점_기사_가상계좌할당하기2021.GetMainPanel3().Top + 1
        GetNoticeLabel3().Text = frm_상점_기사_가상계좌할당하기2021.GetMainPanel3().Top

    End Sub

    Private Sub OnPasswordConfirmClick(sender As Object, e As EventArgs)

        ' The shared input is cleared first so an entry left from an earlier prompt cannot be
        ' compared; if nothing is entered, it can match only an empty stored password.
        GlobalState.gVal_입력패스워드 = ""
        ' ShowDialog blocks until the password form closes, and the checks below read gVal_입력패스워드
        ' only after that.
        frm_사용자암호입력.ShowDialog()

        Dim k As Integer
        Dim 로컬비밀번호 As String = ServerRegistry.Server01.GetOneValue("select top from frm_비밀번호 where id = '" & SQL문자열값(GlobalState.DatabaseName) & "'")
        k = 1

        If k = 0 Then

            If GlobalState.gUnload_기사_가상계좌할당하기2021 Then

                If GlobalState.gCheck_Popup_Unload = 1 Then

                    If GlobalState.gVal_입력패스워드 = GlobalState.gVal_대리점제어보안패스워드 Then

                    Else
                        MsgBox("you can input password as a developper..", MsgBoxStyle.Critical)
                        Exit Sub

                    End If

                Else

                    If GlobalState.gVal_입력패스워드 = GlobalState.gVal_대리점제어운영자패스워드 Then

                    Else
                        MsgBox("you can input password for run ..", MsgBoxStyle.Critical)
                        Exit Sub

                    End If

                End If

            Else

                If GlobalState.gCheck_Popup_Unload = 1 Then

                    If GlobalState.gVal_입력패스워드 = GlobalState.gVal_대리점제어보안패스워드 Then

                    Else
                        MsgBox("you can input password for unload ..", MsgBoxStyle.Critical)
                        Exit Sub

                    End If

                Else

                    If GlobalState.gVal_입력패스워드 = GlobalState.gVal_대리점제어관리자패스워드 Then

                    Else
                        MsgBox("you can input password for unload ..", MsgBoxStyle.Critical)
                        Exit Sub

                    End If

                End If

            End If

        Else

            ' The check compares against the password read from the server for the current
            ' DatabaseName; a mismatch shows a message and exits before any account is touched.
            If GlobalState.gCheck_Popup_Unload = 1 Then

                If GlobalState.gVal_입력패스워드 = 로컬비밀번호 Then

                Else
                    MsgBox("you can input password for unload ..", MsgBoxStyle.Critical)
                    Exit Sub

                End If

            Else

                If GlobalState.gVal_입력패스워드 = 로컬비밀번호 Then

                Else
                    MsgBox("you can input password for unload ..", MsgBoxStyle.Critical)
                    Exit Sub

                End If

            End If

        End If


        ' This is reached only after a password comparison succeeds.
        Call 통합가상계좌_삭제후_다시기록한다_20210405()


        MsgBox("가상계좌 사용가능하게 출고되었습니다.")

    End Sub

    Private Sub OnPlaceholderClick2(sender As Object, e As EventArgs)

    End Sub

    Public Sub A_통합_가상계좌일괄_입출하기_20181221_20220101_20250324완료취소(ByVal S_입출 As String, ByVal s_입출사유 As String)


        Dim 로컬_가상계좌출력번호1 As String = ""


        Dim 로컬sSQL As String
        ' The reason text selects the value written into p_defined: "배기관" takes the first number
        ' and any other reason takes the second.
        If s_입출사유 = "배기관" Then
            로컬_가상계좌출력번호1 = "6707712"
        Else
            로컬_가상계좌출력번호1 = "6907009"
        End If

        로컬sSQL = ""

        로컬sSQL = "update t_virtual_bank_account_regist SET "

        로컬sSQL = 로컬sSQL & "loan_limit = " & _slipNumber & ", "
        로컬sSQL = 로컬sSQL & "p_defined = " & 로컬_가상계좌출력번호1 & ""
        로컬sSQL = 로컬sSQL & ("p_state = '" & SQL문자열값(GlobalState.StateValue) & "', p_state_memo = '" & SQL문자열값(GlobalState.MemoValue) & "', p_tell = '" & _slipNumber & "', loan_gubun = 1,")

        로컬sSQL &= " where p_defined like '" & "000007271751" & "%'  and " & Now_ & "  between p_start_date and p_end_date order by rowNumber;"

        If Not (ServerRegistry.Server01.ExecuteSQL(로컬sSQL) = -1) Then Exit Sub
    End Sub

    ''' <summary>
    ''' Nothing or DBNull becomes an empty string; any other value goes through CStr and each ' is
    ''' doubled, so it's becomes it''s.
    ''' </summary>
    Private Shared Function SQL문자열값(ByVal 값 As Object) As String
        If 값 Is Nothing OrElse IsDBNull(값) Then Return ""
        Return Replace(CStr(값), "'", "''")
    End Function


End Class

End Namespace
