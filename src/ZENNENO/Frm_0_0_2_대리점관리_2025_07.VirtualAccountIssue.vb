Imports System.Data.SqlClient
Imports StringTable.StringTable
Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits Form

    Dim VirtualAccountEnabled As Boolean
    Dim VirtualAccountRecordNo As Long

    Private Sub OnIssueVirtualAccount(sender As Object, e As EventArgs)
        If BaseAmount = 0 Then
            MsgBox("배부할 자료를 선택해주십시요.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        AppSettings.Defaults.ServerPort = 1

        GetComboBox2().Text = StringTable.StringTable.GetResourceString(270020)
        If GetComboBox2().Text = "" Or GetComboBox2().Text = StringTable.StringTable.GetResourceString(270032) Then
            MsgBox("배부업체를 선택하여 주십시요.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        AppSettings.Defaults.LastUpdateTicks = 0
        AppSettings.Defaults.UpdateUrl = AppGlobals.GlobalState.AppPath + _dealerKey + Format(Now, StringTable.StringTable.GetResourceString(270100)) & AppSettings.Defaults.ServerPort
        My.Forms.FRM_wc_가상계좌_은행별할당202406.해당은행_가상계좌번호_할당하기(GetComboBox2().Text, _dealerKey)
        If AppSettings.Defaults.LastUpdateTicks > 0 Then
            GetLabel7().Text = AppSettings.Defaults.ServerVersion
            GetLabel6().Text = GetComboBox2().Text
            AppSettings.Defaults.ServerRegion = GetComboBox2().Text
            Application.DoEvents()
            AppGlobals.GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(270150) + Format(Now, StringTable.StringTable.GetResourceString(270254)) + StringTable.StringTable.GetResourceString(270292)

            Select Case AppSettings.Defaults.ServerPort
                Case 1
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270300) + _dealerKey + StringTable.StringTable.GetResourceString(270330)
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270338)
                Case 2
                Case 3
                    Exit Sub
                Case Else
                    Exit Sub
            End Select

            If Not (DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) = -1) Then
            Else
            End If


            AppGlobals.GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(270404)

            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270488)
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270544)
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270602)

            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270754)
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270780)

            Select Case AppSettings.Defaults.ServerPort
                Case 1
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270800) + AppSettings.Defaults.ServerRegion + StringTable.StringTable.GetResourceString(270806)
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270820) + AppSettings.Defaults.ServerVersion + StringTable.StringTable.GetResourceString(270826)
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270840) + _dealerKey + StringTable.StringTable.GetResourceString(270846)
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270860)
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270878)

                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270894)

                    Dim I As Integer = 0
                    If GetVisibleCheckBox().Checked Then
                        I = 1
                    Else
                        I = 0
                    End If

                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270918) & I & StringTable.StringTable.GetResourceString(270924)

                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270938) + EscapeSqlText(get_TextBox15().Text) + StringTable.StringTable.GetResourceString(270944)
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270958) + EscapeSqlText(get_TextBox14().Text) + StringTable.StringTable.GetResourceString(270964)
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270978) + EscapeSqlText(get_TextBox13().Text) + StringTable.StringTable.GetResourceString(270984)
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(270998)
                    AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(271018) + GetNumberInput3().TextNoComma + StringTable.StringTable.GetResourceString(271024)

                Case Else
                    Exit Sub

            End Select

            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(271036)

            If Not (DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) = -1) Then

                GetPanel2().Visible = False

                Dim S_상점명 As String = ""
                Dim S_기사명 As String = ""
                Dim I_출금여부 As Integer = 0
                Dim S_출금계좌번호 As String = ""
                Dim S_출금은행명 As String = ""
                Dim S_출금예금주 As String = ""
                Dim S_출금일 As String = ""

                Dim L_최저잔액 As Long = 0
                Dim L_입금수수료면제금액 As Long = 0
                VirtualAccountRecordNo = 0

                통합_가상계좌_사용여부읽어오기_대리점_20250311(StringTable.StringTable.GetResourceString(271048),
                                                VirtualAccountEnabled,
                                                DealerName,
                                                DealerAddress,
                                                S_상점명,
                                                S_기사명,
                                                I_출금여부,
                                                S_출금계좌번호,
                                                S_출금은행명,
                                                S_출금예금주,
                                                S_출금일,
                                                L_최저잔액,
                                                VirtualAccountRecordNo,
                                                L_입금수수료면제금액,
                                                AppSettings.Defaults.Checksum)

            End If

        End If
    End Sub

    Public Sub 통합_가상계좌_사용여부읽어오기_대리점_20250311(S_대상_종류 As String, ByRef B_가상계좌사용여부 As Boolean, ByRef S_통합가상계좌 As String, ByRef s_통합가상계좌은행명 As String, S_상점명 As String, S_기사명 As String, ByRef I_출금여부 As Integer, ByRef S_출금계좌번호 As String, ByRef S_출금은행명 As String, ByRef S_출금예금주 As String, ByRef S_출금일 As String, ByRef L_최저잔액 As Long, ByRef L_recno As Long, ByRef L_입금수수료면제금액 As Long, ByRef S_가상계좌모계좌업체코드 As String)

        Dim I_sql As New SqlConnection
        Dim I_table As SqlDataReader = Nothing

        On Error Resume Next

        Dim S_sql As String = StringTable.StringTable.GetResourceString(271058)
        S_sql = S_sql + StringTable.StringTable.GetResourceString(271160)
        S_sql = S_sql + StringTable.StringTable.GetResourceString(271452)

        Select Case S_대상_종류
            Case StringTable.StringTable.GetResourceString(271538)
                S_sql = S_sql + StringTable.StringTable.GetResourceString(271548) + _dealerKey + StringTable.StringTable.GetResourceString(271578)
            Case StringTable.StringTable.GetResourceString(271656)
                S_sql = S_sql + StringTable.StringTable.GetResourceString(271664) + _dealerKey + StringTable.StringTable.GetResourceString(271694) + EscapeSqlText(S_상점명) + StringTable.StringTable.GetResourceString(271762)
            Case StringTable.StringTable.GetResourceString(271802)
                S_sql = S_sql + StringTable.StringTable.GetResourceString(271810) + _dealerKey + StringTable.StringTable.GetResourceString(271840) + EscapeSqlText(S_기사명) + StringTable.StringTable.GetResourceString(271908)
        End Select

        S_sql = S_sql + StringTable.StringTable.GetResourceString(271948)

        DataAccess2.ServerRegistry.Server01.GetReader(I_sql, S_sql, I_table)
        If I_table.Read Then
            Dim I_사용여부 As Integer = 0
            I_사용여부 = CInt(Val(StringTable.StringTable.GetResourceString(272006) & I_table(StringTable.StringTable.GetResourceString(272012))))
            If I_사용여부 = 1 Then
                B_가상계좌사용여부 = True
            Else
                B_가상계좌사용여부 = False
            End If
            S_통합가상계좌 = CStr(I_table(StringTable.StringTable.GetResourceString(272024)))
            L_최저잔액 = CLng(Val(StringTable.StringTable.GetResourceString(272048) & I_table(StringTable.StringTable.GetResourceString(272054))))
            L_입금수수료면제금액 = CLng(Val(StringTable.StringTable.GetResourceString(272066) & I_table(StringTable.StringTable.GetResourceString(272072))))
            L_recno = CLng(Val(StringTable.StringTable.GetResourceString(272098) & I_table(StringTable.StringTable.GetResourceString(272104))))
            AppSettings.Defaults.ServerVersion = CStr(I_table(StringTable.StringTable.GetResourceString(272114)))
            S_가상계좌모계좌업체코드 = CStr(I_table(StringTable.StringTable.GetResourceString(272134)))
        End If
        DataAccess2.ServerRegistry.Server01.CloseReader(I_sql, I_table)

    End Sub

    Private Sub ConfirmVirtualAccountUncheck(sender As Object, e As EventArgs)

        If ActiveCheckBox().Enabled = True Then

            If MsgBox("선택창(대리점선택) 에서 대리점을 선택하고 [편집하기] 버튼을 클릭하십시요.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Else
                ActiveCheckBox().Checked = False
                Exit Sub
            End If

        End If

    End Sub
    Private Sub 대리점환경변수설정ToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Public Sub 대리점_추가설정읽어오기190111()

        Dim I_sql As New SqlConnection
        Dim I_table As SqlDataReader = Nothing

        AppGlobals.GlobalState.AdditionalOption = 0
        FirstButtonState = 0
        SecondButtonState = 0

        Dim S_sql As String

        S_sql = StringTable.StringTable.GetResourceString(272242)
        S_sql = S_sql + StringTable.StringTable.GetResourceString(272332)

        S_sql = S_sql + StringTable.StringTable.GetResourceString(272412)
        S_sql = S_sql + StringTable.StringTable.GetResourceString(272510) + _dealerKey + StringTable.StringTable.GetResourceString(272542)

        Try

            DataAccess2.ServerRegistry.Server01.GetReader(I_sql, S_sql, I_table)
            Do While I_table.Read
                AppGlobals.GlobalState.AdditionalOption = CLng(Val(StringTable.StringTable.GetResourceString(272550) & I_table(StringTable.StringTable.GetResourceString(272556))))

                FirstButtonState = CInt(Val(StringTable.StringTable.GetResourceString(272570) & I_table(StringTable.StringTable.GetResourceString(272576))))
                _cutoffDayTwo = FirstButtonState
                SecondButtonState = CInt(Val(StringTable.StringTable.GetResourceString(272594) & I_table(StringTable.StringTable.GetResourceString(272600))))
                _cutoffDayLast = SecondButtonState
            Loop
            DataAccess2.ServerRegistry.Server01.CloseReader(I_sql, I_table)

        Catch ex As Exception

            MessageBox.Show(ex.Message)
            DataAccess2.ServerRegistry.Server01.CloseReader(I_sql, I_table)

        End Try

    End Sub

    Private Sub SaveAgencyBasicInfo(sender As Object, e As EventArgs)
        Dim S_Sql As String = ""
        ReferenceCode = PhoneTextBox().Text
        S_Sql = StringTable.StringTable.GetResourceString(272620)
        S_Sql += StringTable.StringTable.GetResourceString(272662) + EscapeSqlText(PhoneTextBox().Text) + StringTable.StringTable.GetResourceString(272682)
        S_Sql += StringTable.StringTable.GetResourceString(272692) & BaseAmount

        If Not (DataAccess2.ServerRegistry.Server01.ExecuteSQL(S_Sql) = -1) Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(272722), MsgBoxStyle.Critical)
            Exit Sub
        End If

        기본자료읽기()

        MsgBox(StringTable.StringTable.GetResourceString(272752), MsgBoxStyle.Critical)

    End Sub

    Private Function EscapeSqlText(value As String) As String
        Return Replace(value, "'", "''")
    End Function

End Class
End Namespace
