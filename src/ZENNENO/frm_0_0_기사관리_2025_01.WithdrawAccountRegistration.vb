' Lets an operator, after re-entering a password, bind a withdrawal account for a driver or reset
' it. The register handler checks the password and fixes the mode to 3. It then asks the
' virtual-account form to allocate an account for the selected bank. If Defaults.LastUpdateTicks
' is then positive, it updates SD_기사10_누적, inserts a row into SD_은행계좌_출금로그 and checks the account
' owner through ReportBuilder.QueryRecord. Steps hand values to each other through shared Defaults
' and GlobalState fields, so the order of assignments matters.
Imports App.DataAccess
Imports AppGlobals
Imports AppSettings
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    ''' <summary>
    ''' Used only as an argument of the QueryRecord lookup in the register handler.
    ''' </summary>
    Private AccountType As String


    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal, e.g. O'Neil
    ''' becomes O''Neil; Nothing yields an empty string, so the query then compares against ''.
    ''' </summary>
    Private Shared Function SqlQuote(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    Private Sub OnRegisterAccountClick(e As Object, g As EventArgs)


        ' Cleared before the modal password dialog so an entry left from an earlier prompt cannot
        ' match the stored value below.
        GlobalState.gl_flag_str = ""
        frm_사용자암호입력.ShowDialog()

        ' The stored 일반 value for this driver code is what the entered text must equal in either
        ' branch.
        Dim 권한 As String = ServerRegistry.Server01.GetOneValue("SELECT 일반 FROM SYS_Table_PinNo_Level WHERE SYS_SEQ = '" & SqlQuote(_driverCode) & "'")


        ' Both branches accept the same value. Only the rejection message differs.
        If GlobalState.gb_Level_Is_Ok = 1 Then
            If Not (GlobalState.gl_flag_str = 권한) Then
                MsgBox("일반사용자 사번이 아닙니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If

        Else
            If Not (GlobalState.gl_flag_str = 권한) Then
                MsgBox("본사 사번이 아닙니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If

        End If

        ' ServerPort is set to 3 and LastUpdateTicks to 0 here, so the Select below takes Case 3,
        ' and the LastUpdateTicks block runs only if something after this reset raises the value.
        Defaults.ServerPort = 3
        GetComboBox().Text = "샘플퀵"
        Defaults.LastUpdateTicks = 0

        Select Case Defaults.ServerPort

            Case 1

            Case 2

            Case 3

                Defaults.ProxyPassword = DriverCode
                Defaults.ProxyUser = ""
                ' Example: user name A, code 7 and port 3 give "A7", then the timestamp, a space
                ' and "3". This string prefixes the owner-mismatch message.
                Defaults.UpdateUrl = GlobalState.gl_사용자명 & _driverCode & Format(Now, "yyyy-MM-dd HH:mm:ss") & " " & Defaults.ServerPort

                '가상계좌번호를 할당하여 준다.
                frm_가상계좌.WC_해당은행_가상계좌번호_할당하기(GetComboBox().Text)

                If Defaults.LastUpdateTicks > 0 Then

                    GetLabel7().Text = Defaults.ServerVersion
                    GetLabel6().Text = GetComboBox().Text
                    Defaults.ServerRegion = GetComboBox().Text
                    ' Lets the form repaint the two labels before the SQL calls run.
                    Application.DoEvents()

                    GlobalState.gl_sql = "UPDATE SD_기사10_누적 " & " SET 가상계좌번호 = '" & Format(Now, "yyyy-MM-dd") & "' "
                    Select Case Defaults.ServerPort

                        Case 1 ' 수수료매출
                            GlobalState.gl_sql = GlobalState.gl_sql & ", 출금은행_수수료 = '" & SqlQuote(DealerName) & "' "
                            GlobalState.gl_sql += "WHERE  SEQNO = ''   "

                        Case 2  '일반매출
                            Exit Sub

                        Case 3  ' 요금회원
                            Defaults.ProxyPassword = DriverCode
                            GlobalState.gl_sql = GlobalState.gl_sql & ", 출금은행_요금 = '" & SqlQuote(_driverCode) & "' "
                            GlobalState.gl_sql += ", 출금계좌_요금 = '' "
                            ' The row is chosen by ProxyPassword, which was just set to
                            ' DriverCode, while the bank column receives _driverCode.
                            GlobalState.gl_sql = GlobalState.gl_sql & " WHERE ( 기사번호 = '" & SqlQuote(Defaults.ProxyPassword) & "') "

                        Case Else
                            Exit Sub


                    End Select

                    ServerRegistry.Server01.ExecuteSQL(GlobalState.gl_sql)

                    ' Values are positional: the twelve values appended below fill these twelve
                    ' columns in order, so changing a column needs a matching value at the same
                    ' position.
                    GlobalState.gl_sql = "INSERT INTO SD_은행계좌_출금로그 "
                    GlobalState.gl_sql += "(날짜, 요금회원_은행, 요금회원_계좌, 수수료매출_은행, 수수료매출_계좌, "
                    GlobalState.gl_sql += "일반매출_은행, 일반매출_계좌, 출금계좌번호, 출금은행명, 출금계좌 "
                    GlobalState.gl_sql += ", 예금주, 업체명) "
                    GlobalState.gl_sql += "VALUES (getdate() "

                    Dim s_업체명 As String = ""
                    s_업체명 = "샘플카드_지점(샘플퀵)"


                    Select Case Defaults.ServerPort

                        Case 1

                            Exit Sub

                        Case 2

                            Exit Sub

                        Case 3

                            GlobalState.gl_sql = GlobalState.gl_sql & ", '" & SqlQuote(Defaults.ServerRegion) & "'"
                            GlobalState.gl_sql = GlobalState.gl_sql & ", '" & SqlQuote(Defaults.ServerVersion) & "'"
                            GlobalState.gl_sql = GlobalState.gl_sql & ", '" & SqlQuote(_driverCode) & "'"
                            GlobalState.gl_sql += ", '', ''"
                            GlobalState.gl_sql = GlobalState.gl_sql & ", '" & SqlQuote(Defaults.ProxyPassword) & "'"
                            GlobalState.gl_sql += ", '', '', ''"
                            GlobalState.gl_sql = GlobalState.gl_sql & ", '" & SqlQuote(s_업체명) & "'"
                            GlobalState.gl_sql += ", '' "
                    End Select


                    GlobalState.gl_sql += ")"

                    ' A result of -1 is treated as failure. Exit Select then leaves the outer
                    ' Select, skipping the owner check and the completion message.
                    If ServerRegistry.Server01.ExecuteSQL(GlobalState.gl_sql) <> -1 Then
                        GetPanel3().Visible = False
                    Else
                        Exit Select
                    End If


                    Dim rc2 As Long = 0


                    Select Case Defaults.ServerPort

                        Case 1



                        Case 2



                        Case 3

                            Dim n_건수 As Integer = 0
                            Dim s_메시지 As String = ""

                            ' Looks up the 요금 account for ProxyPassword; AccountOwner is then
                            ' compared with ServerVersion, which was also written into the log
                            ' row.
                            ReportBuilder.QueryRecord("요금", HasLinkedAccount, AccountOwner, OwnerMemo, "", Defaults.ProxyPassword, n_건수, BankName, AccountNumber, AccountType, s_메시지, Amount, 0, rc2, Defaults.Checksum)

                            ' A mismatch only warns; the completion message still follows.
                            If Not (AccountOwner = Defaults.ServerVersion) Then
                                MsgBox(Defaults.UpdateUrl & " : 예금주가 일치하지 않습니다.", MsgBoxStyle.Critical)
                            End If

                    End Select

                End If

                ' Shown whenever Case 3 was not left early, including when LastUpdateTicks stayed
                ' 0 and nothing was written.
                MsgBox("정상 처리(텍스트파일)되었습니다. 이제 액셀파일을 실행해 주십시요", MsgBoxStyle.Critical)

        End Select


    End Sub

    Private Sub OnResetWithdrawAccountClick(e As Object, g As EventArgs)
        GlobalState.gl_flag_str = ""
        frm_사용자암호입력.ShowDialog()
        Dim 권한 As String = ServerRegistry.Server01.GetOneValue("SELECT 일반 FROM SYS_Table_PinNo_Level WHERE SYS_SEQ = '" & SqlQuote(_driverCode) & "'")
        If GlobalState.gb_Level_Is_Ok = 1 Then

            If Not (GlobalState.gl_flag_str = 권한) Then
                MsgBox("일반사용자 사번이 아닙니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else
            If Not (GlobalState.gl_flag_str = 권한) Then
                MsgBox("본사    사번이 아닙니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If

        End If


        ' The success message follows once this routine returns, without checking any result.
        Me.출금계좌_삭제후_다시기록한다_20251013()

        MsgBox("정상 처리되었습니다.")


    End Sub

End Class
End Namespace
