Imports AppGlobals
Imports DataAccess2
Imports App.Configuration

Namespace ZENNENO
Public Class Frm_1_암호변경_2021

    ''' <summary>
    ''' Checks the fields in a fixed order, then hashes the new password, writes it to the ACCOUNTS
    ''' row, exports field files and closes. Any failed check shows a message box and returns with
    ''' the form still open and no database change.
    ''' </summary>
    Private Sub Btn_암호변경저장_Click(sender As System.Object, e As System.EventArgs) Handles Btn_암호변경저장.Click
        '-----------------------------------------
        If TXT_기존암호.Text.Trim = "" Or TXT_변경암호.Text.Trim = "" Then
            '기존, 변경암호가 공란이면,
            MsgBox("비밀번호 변경체크 확인바랍니다.", MsgBoxStyle.Critical)
            ' Only the old-password box is cleared; the new and confirmation boxes keep their
            ' text.
            TXT_기존암호.Text = ""
            Exit Sub
        End If
        '-----------------------------------------
        If TXT_기존암호.Text.Trim <> GlobalState.PUB_pw Then
            '입력한 기존암호가 현 로긴 비번가 다르면,
            MsgBox("기존 비밀번호가 일치하지않습니다.", MsgBoxStyle.Critical)
            ' The trimmed entry is compared exactly with GlobalState.PUB_pw, so case matters but
            ' surrounding spaces do not.
            TXT_기존암호.Text = ""
            Exit Sub
        End If
        '-----------------------------------------
        If TXT_변경암호.Text.Trim.Length < 10 Then
            ' Length is measured after trimming, so " abcdefghi " counts as 9 characters and is
            ' rejected.
            MsgBox("비밀번호는 10자 이상 입력하셔야 합니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim Tmp_New_Password As String = TXT_변경암호.Text.Trim()
        '-------------------------------------
        '2021년 10월 8일 : 비번 확인규칙 : 특수문자 확인 로직.
        Dim Flag_P1, Flag_P2 As Boolean
        Flag_P1 = False : Flag_P2 = False
        ' Characters in this first group set Flag_P1 and those in the later group set Flag_P2;
        ' either flag alone satisfies the special-character part of the combined check.
        If Tmp_New_Password.IndexOf("`") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("~") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("!") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("@") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("#") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("$") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("%") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("^") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("&") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("*") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("(") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf(")") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("-") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("_") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("=") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("+") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("[") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("]") >= 0 Then Flag_P1 = True
        If Tmp_New_Password.IndexOf("{") >= 0 Then Flag_P2 = True
        If Tmp_New_Password.IndexOf("}") >= 0 Then Flag_P2 = True
        If Tmp_New_Password.IndexOf("?") >= 0 Then Flag_P2 = True
        If Tmp_New_Password.IndexOf(",") >= 0 Then Flag_P2 = True
        If Tmp_New_Password.IndexOf("<") >= 0 Then Flag_P2 = True
        If Tmp_New_Password.IndexOf(">") >= 0 Then Flag_P2 = True
        If Tmp_New_Password.IndexOf(".") >= 0 Then Flag_P2 = True
        If Tmp_New_Password.IndexOf("'") >= 0 Then Flag_P2 = True
        If Tmp_New_Password.IndexOf(",") >= 0 Then Flag_P2 = True
        If Tmp_New_Password.IndexOf(";") >= 0 Then Flag_P2 = True
        ' The password needs a listed special character, a Unicode letter (\p{L}, so Hangul
        ' counts) and an ASCII digit. "abcdefghij1!" passes, "abcdefghij12" fails with no special
        ' character, and "!!!!!!!!!!1" fails with no letter.
        If (Flag_P1 = False And Flag_P2 = False) Or Not System.Text.RegularExpressions.Regex.IsMatch(Tmp_New_Password, "\p{L}") Or Not System.Text.RegularExpressions.Regex.IsMatch(Tmp_New_Password, "[0-9]") Then
            MsgBox("비밀번호는 특수문자 , 문자 , 숫자를 혼합하여 입력바랍니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Flag_P1 = False And Flag_P2 = False Then
            MsgBox("임시 비밀번호 생성을 실패했습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        '-------------------------------
        If TXT_변경암호.Text.Trim <> TXT_변경확인.Text.Trim Then
            ' Both boxes are trimmed before the comparison, so a confirmation that differs only by
            ' outer spaces is accepted.
            MsgBox("변경된 비밀번호가 일치하지않습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The SHA-256 hash goes to PUB_new_UserPW for the BP_USERPW column, while the trimmed
        ' entry itself goes to PUB_변경전비빈 for the USERPW column.
        GlobalState.PUB_new_UserPW = RecordLoader.ComputeSha256Hash(Tmp_New_Password)
        GlobalState.PUB_변경전비빈 = TXT_변경암호.Text.Trim
        GlobalState.PUB_작업프로그램 = "암호변경"

        ' A status of 1 keeps the entered value. Any other status is forced to 0 and PUB_변경전비빈 is
        ' emptied, so the later USERPW update writes an empty string.
        If GlobalState.status_암호변경 = 1 Then
        Else
            GlobalState.status_암호변경 = 0
            GlobalState.PUB_변경전비빈 = ""
        End If
        '------------------------------------------------------------------
        Dim Query As String = ""
        Dim DR_SQL As SqlClient.SqlDataReader = Nothing
        Dim db_Konn As New SqlClient.SqlConnection
        ' The count is parsed from "0" placed in front of the returned text, so an empty result
        ' becomes 0 and "3" becomes "03", which is 3.
        Dim CNT As Long = 0
        '-------------------------------
        Query = "SELECT COUNT(*) FROM DBO.ACCOUNTS "
        ' USERID is matched against GlobalState.DatabaseName, with single quotes doubled for the
        ' SQL literal.
        Query = Query & "WHERE USERID='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
        '-------------------------------

        CNT = Long.Parse("0" & ServerRegistry.Database.GetOneValue(Query))
        If CNT > 0 Then
            GlobalState.PUB_입력자료 = ""
            GlobalState.PUB_입력자료 = GlobalState.PUB_입력자료 & "UPDATE DBO.ACCOUNTS "
            GlobalState.PUB_입력자료 = GlobalState.PUB_입력자료 & "SET "
            GlobalState.PUB_입력자료 = GlobalState.PUB_입력자료 & "BP_USERPW='" & GlobalState.PUB_new_UserPW & "' "
            GlobalState.PUB_입력자료 = GlobalState.PUB_입력자료 & "WHERE USERID='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"

            ' A return of -1 from ExecuteSQL counts as failure and stops before the USERPW update;
            ' any other value continues.
            If ServerRegistry.Database.ExecuteSQL(GlobalState.PUB_입력자료) <> -1 Then
            Else
                MsgBox("DB 암호정보를 복구 업데이트하는 과정에 문제가 발생했습니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else
            ' When no ACCOUNTS row matches, the BP_USERPW update is skipped and SaveSettings is
            ' called instead, and the USERPW update below still runs.
            RecordLoader.SaveSettings()
        End If
        '---------------------------------------------------------------
        '위의 DB복구 암호변경 로직을 실행햇습니다. 이제, 실제 생성된 암호를 DB에 작성합니다.
        '---------------------------------------------------------------
        GlobalState.PUB_입력자료 = ""
        GlobalState.PUB_입력자료 = GlobalState.PUB_입력자료 & "UPDATE DBO.ACCOUNTS "
        GlobalState.PUB_입력자료 = GlobalState.PUB_입력자료 & "SET "
        GlobalState.PUB_입력자료 = GlobalState.PUB_입력자료 & "USERPW='" & Replace(GlobalState.PUB_변경전비빈, "'", "''") & "' "
        GlobalState.PUB_입력자료 = GlobalState.PUB_입력자료 & "WHERE USERID='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"

        If ServerRegistry.Database.ExecuteSQL(GlobalState.PUB_입력자료) <> -1 Then
        Else
            MsgBox("DB 신규 암호정보를 변경 업데이트하는 과정에 문제가 발생했습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        '-----------------------------------------------------------
        RecordLoader.ExportFieldFiles()
        ' This line is reached only when all checks passed and the USERPW update did not return
        ' -1.
        Me.Close()
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        MsgBox("암호 변경을 취소합니다.", MsgBoxStyle.Critical)
        ' The form closes without touching GlobalState or the database.
        Me.Close()
    End Sub

End Class
End Namespace
