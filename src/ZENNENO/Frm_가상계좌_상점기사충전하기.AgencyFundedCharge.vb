Namespace ZENNENO
Partial Public Class Frm_가상계좌_상점기사충전하기
    Inherits Form

    Public Sub 대리점금액으로_상점기사_금액_충전하기_20181226()
        Dim SQL_Head As String = ""

        If AppSettings.Defaults.WindowWidth = 1 Then
            SQL_Head = StringTable.StringTable.GetResourceString(51166)
        Else
            SQL_Head = StringTable.StringTable.GetResourceString(51182)
        End If


        For sel_idx = 0 To GetChargeGrid().RowCount - 1
            If GetChargeGrid().Rows(sel_idx).Selected = True Then
                AgentCode = GetChargeGrid().Rows(sel_idx).Cells(0).Value.ToString()

                Dim 충전요청금액 As Long = Val(GetAmountInput().TextNoComma)
                Dim R_시리얼번호 As Long = 0
                Dim Sql As String
                Dim 현재일자 As String
                Dim 정상처리여부 As Long
                Dim R_처리금액 As Long
                Dim R_잔액 As Long
                Dim R_결과코드 As String = ""
                Dim Result_Value As Integer = 0
                Dim 완료확인 As Boolean
                Dim 잔액체크 As Boolean
                Dim 무료잔액체크 As Boolean
                Dim 확인Sql As String
                Dim 무료확인Sql As String

                Sql = StringTable.StringTable.GetResourceString(51198) + SQL_Head + AgentCode + StringTable.StringTable.GetResourceString(51214) + Format(충전요청금액, StringTable.StringTable.GetResourceString(51224)) + StringTable.StringTable.GetResourceString(51252) + GetAmountTextBox().Text.Trim
                현재일자 = Format(Now(), StringTable.StringTable.GetResourceString(51276)) + AppGlobals.GlobalState.DatabaseName
                R_처리금액 = 충전요청금액
                정상처리여부 = 충전요청금액

                R_결과코드 = ""

                R_잔액 = 0

                If AppSettings.Defaults.WindowWidth = 1 Then
                    R_처리금액 = 0
                Else
                    정상처리여부 = 0
                End If

                잔액체크 = False
                완료확인 = False
                무료잔액체크 = False

                If AppSettings.Defaults.WindowWidth = 1 Then

                    Me.Text = StringTable.StringTable.GetResourceString(51326)
                    App.DataAccess.ReportBuilder.ExecuteAndCountRows(충전요청금액, StringTable.StringTable.GetResourceString(51360), R_시리얼번호, Sql, AgentCode, AppGlobals.GlobalState.DatabaseName, 현재일자, 충전요청금액, R_처리금액, 충전요청금액, R_결과코드, Result_Value)

                    Me.Text = StringTable.StringTable.GetResourceString(51366)
                    확인Sql = StringTable.StringTable.GetResourceString(51420) + SqlText(현재일자) + StringTable.StringTable.GetResourceString(51542)

                    If Val(DataAccess2.ServerRegistry.Database.GetOneValue(확인Sql)) > 0 Then
                        완료확인 = True
                    Else
                        완료확인 = False
                    End If

                    Me.Text = StringTable.StringTable.GetResourceString(51550)
                    확인Sql = StringTable.StringTable.GetResourceString(51602) + SqlText(현재일자) + StringTable.StringTable.GetResourceString(51722)

                    If Val(DataAccess2.ServerRegistry.Database.GetOneValue(확인Sql)) > 0 Then
                        잔액체크 = True
                    Else
                        잔액체크 = False
                    End If

                    If 잔액체크 And 완료확인 Then
                    Else
                        If Not 잔액체크 And Not 완료확인 Then
                        Else
                            If 잔액체크 = False Then

                                Me.Text = StringTable.StringTable.GetResourceString(51730)
                                App.DataAccess.ReportBuilder.BuildAndRunStatement(충전요청금액, StringTable.StringTable.GetResourceString(51780), R_시리얼번호, Sql + StringTable.StringTable.GetResourceString(51786), AgentCode, AppGlobals.GlobalState.DatabaseName, 현재일자, 충전요청금액, R_처리금액, 충전요청금액, R_결과코드, Result_Value)

                            Else

                                Me.Text = StringTable.StringTable.GetResourceString(51802)
                                App.DataAccess.ReportBuilder.BuildAndRunQuery(충전요청금액, StringTable.StringTable.GetResourceString(51850), R_시리얼번호, Sql + StringTable.StringTable.GetResourceString(51856), AgentCode, AppGlobals.GlobalState.DatabaseName, 현재일자, 충전요청금액, R_처리금액, 충전요청금액, R_결과코드, Result_Value)

                            End If
                        End If

                    End If

                Else

                    Me.Text = StringTable.StringTable.GetResourceString(51872)
                    App.DataAccess.ReportBuilder.BuildAndExecuteQuery(충전요청금액, StringTable.StringTable.GetResourceString(51906), R_시리얼번호, Sql, AgentCode, AppGlobals.GlobalState.DatabaseName, 현재일자, 충전요청금액, 정상처리여부, 충전요청금액, R_결과코드, Result_Value)

                    Me.Text = StringTable.StringTable.GetResourceString(51912)
                    무료확인Sql = StringTable.StringTable.GetResourceString(51966) + SqlText(현재일자) + StringTable.StringTable.GetResourceString(52088)

                    If Val(DataAccess2.ServerRegistry.Database.GetOneValue(무료확인Sql)) > 0 Then
                        완료확인 = True
                    Else
                        완료확인 = False
                    End If

                    Me.Text = StringTable.StringTable.GetResourceString(52096)
                    무료확인Sql = StringTable.StringTable.GetResourceString(52148) + SqlText(현재일자) + StringTable.StringTable.GetResourceString(52268)

                    If Val(DataAccess2.ServerRegistry.Database.GetOneValue(무료확인Sql)) > 0 Then
                        무료잔액체크 = True
                    Else
                        무료잔액체크 = False
                    End If


                    If 무료잔액체크 And 완료확인 Then
                    Else
                        If Not 무료잔액체크 And Not 완료확인 Then
                        Else
                            If 무료잔액체크 = False Then

                                Me.Text = StringTable.StringTable.GetResourceString(52276)
                                App.DataAccess.ReportBuilder.BuildAndRunSummary(충전요청금액, StringTable.StringTable.GetResourceString(52326), R_시리얼번호, Sql + StringTable.StringTable.GetResourceString(52332), AgentCode, AppGlobals.GlobalState.DatabaseName, 현재일자, 충전요청금액, R_처리금액, 충전요청금액, R_결과코드, Result_Value)

                            Else

                                Me.Text = StringTable.StringTable.GetResourceString(52348)
                                App.DataAccess.ReportBuilder.BuildAndRunQuery2(충전요청금액, StringTable.StringTable.GetResourceString(52396), R_시리얼번호, Sql + StringTable.StringTable.GetResourceString(52402), AgentCode, AppGlobals.GlobalState.DatabaseName, 현재일자, 충전요청금액, R_처리금액, 충전요청금액, R_결과코드, Result_Value)

                            End If

                        End If
                    End If
                End If

                If Result_Value < 1 Then

                    Dim 금액s As Long = 0
                    금액s = Val(DataAccess2.ServerRegistry.Database.GetOneValue(StringTable.StringTable.GetResourceString(52418) + SqlText(AgentCode) + StringTable.StringTable.GetResourceString(52556)))

                    Dim 무료유상선택s As String = ""
                    If AppSettings.Defaults.WindowWidth = 1 Then
                        무료유상선택s = StringTable.StringTable.GetResourceString(52604)
                    Else
                        무료유상선택s = StringTable.StringTable.GetResourceString(52618)
                    End If
                    MsgBox(AgentCode + StringTable.StringTable.GetResourceString(52632) + CStr(충전요청금액) + StringTable.StringTable.GetResourceString(52644) + 무료유상선택s + StringTable.StringTable.GetResourceString(52680) + Format(금액s, StringTable.StringTable.GetResourceString(52688)) + StringTable.StringTable.GetResourceString(52716), vbCritical)

                    If Result_Value = 1 Then
                    Else
                        MsgBox(AgentCode + StringTable.StringTable.GetResourceString(52794) + CStr(충전요청금액) + StringTable.StringTable.GetResourceString(52806) + 무료유상선택s + StringTable.StringTable.GetResourceString(52838), vbCritical)
                    End If
                    기본내용읽기()
                    Exit Sub

                Else

                    Dim 충전내용문의 As String = ""

                    Me.Text = StringTable.StringTable.GetResourceString(52882)

                    App.DataAccess.ReportBuilder.SaveRecord(AppGlobals.GlobalState.DatabaseName, 현재일자)

                    If 충전요청금액 < 0 Then
                        충전내용문의 = StatusMessage + StringTable.StringTable.GetResourceString(52942) + Format(충전요청금액, StringTable.StringTable.GetResourceString(52972)) + Sql
                    Else
                        충전내용문의 = StatusMessage + StringTable.StringTable.GetResourceString(53004) + Format(충전요청금액, StringTable.StringTable.GetResourceString(53034)) + Sql
                    End If
                    Dim Fcm_Str_Main As Long = 0


                    If AppSettings.Defaults.WindowWidth = 1 Then
                        AppGlobals.GlobalState.ReturnValue = 0
                        Sql = StringTable.StringTable.GetResourceString(53066) + SqlText(AppGlobals.GlobalState.DatabaseName) + StringTable.StringTable.GetResourceString(53152) + SqlText(AgentCode) + StringTable.StringTable.GetResourceString(53180)

                    Else
                        AppGlobals.GlobalState.ReturnValue = 1
                        Sql = StringTable.StringTable.GetResourceString(53188) + SqlText(AppGlobals.GlobalState.DatabaseName) + StringTable.StringTable.GetResourceString(53278) + SqlText(AgentCode) + StringTable.StringTable.GetResourceString(53306)

                    End If

                    Fcm_Str_Main = Val(DataAccess2.ServerRegistry.Database.GetOneValue(Sql))
                    공지신규전송_0상점_1기사(AgentCode, 충전내용문의)
                    충전push발송_20230306_시사충전(AppSettings.Defaults.WindowWidth, Fcm_Str_Main)
                End If

            End If
        Next

        충전push발송_20230306_시사충전(3, 0)

        GetAmountInput().Text = ""
        App.DataAccess.ReportBuilder.ReadDifference(ChargeLimit, _chargedAmount, _agencyBalance, AppGlobals.GlobalState.DatabaseName)

        GetRemainingLimitLabel().Text = Format(ChargeLimit - CurrentBalance, StringTable.StringTable.GetResourceString(53314))
        GetChargedAmountLabel().Text = Format(_chargedAmount, StringTable.StringTable.GetResourceString(53342))
        GetAgencyBalanceLabel().Text = Format(_agencyBalance, StringTable.StringTable.GetResourceString(53370))

        Me.Text = AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(53398) + Format(ChargeLimit, StringTable.StringTable.GetResourceString(53418))

        GetChargeGrid().ClearSelection()
        If GetChargeGrid().RowCount > 0 Then
            For i As Integer = 0 To GetChargeGrid().RowCount - 1
                If GetChargeGrid().Rows(i).Cells(0).Value.ToString = AgentCode Then
                    GetChargeGrid().Rows(i).Selected = True
                    GetChargeGrid().FirstDisplayedScrollingRowIndex = i
                    Exit For
                End If
            Next

        End If
    End Sub

    Private Sub OnRefreshTick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Dim now_f As DateTime = Now()
        If _draftMemo <> "" Then
            Dim x1 As Integer = 0
            x1 = DateDiff(StringTable.StringTable.GetResourceString(53446), _draftMemo, now_f)
            If x1 > 60 Then
                _draftMemo = now_f
            Else
                Exit Sub
            End If

        Else
            _draftMemo = now_f
        End If

        Dim 현재일자f = Format(Now(), StringTable.StringTable.GetResourceString(53452))
        실시간_미처리금액계산_20240305(AppGlobals.GlobalState.DatabaseName, 현재일자f)
        대리점_잔액표시하기_20230314()


    End Sub

    Sub 실시간_미처리금액계산_20240305(ByVal S_대리점명, ByVal S_확인코드)

        Dim Sql As String = ""

        Sql = Sql + StringTable.StringTable.GetResourceString(53486)
        Sql = Sql + StringTable.StringTable.GetResourceString(53532)
        Sql = Sql + StringTable.StringTable.GetResourceString(53588)
        Sql = Sql + StringTable.StringTable.GetResourceString(53614)
        Sql = Sql + StringTable.StringTable.GetResourceString(53650)
        Sql = Sql + StringTable.StringTable.GetResourceString(53676)
        Sql = Sql + StringTable.StringTable.GetResourceString(53710)
        Sql = Sql + StringTable.StringTable.GetResourceString(53800)
        Sql = Sql + StringTable.StringTable.GetResourceString(53836)
        Sql = Sql + StringTable.StringTable.GetResourceString(53858)
        Sql = Sql + StringTable.StringTable.GetResourceString(53920)
        Sql = Sql & StringTable.StringTable.GetResourceString(53980) & SqlText(S_대리점명) & StringTable.StringTable.GetResourceString(54030)

        Sql = Sql + StringTable.StringTable.GetResourceString(54040)
        Sql = Sql + StringTable.StringTable.GetResourceString(54102)
        Sql = Sql + StringTable.StringTable.GetResourceString(54134)
        Sql = Sql + StringTable.StringTable.GetResourceString(54184)
        Sql = Sql + StringTable.StringTable.GetResourceString(54210)
        Sql = Sql + StringTable.StringTable.GetResourceString(54274)
        Sql = Sql + StringTable.StringTable.GetResourceString(54332)
        Sql = Sql + StringTable.StringTable.GetResourceString(54402)
        Sql = Sql + StringTable.StringTable.GetResourceString(54458)
        Sql = Sql + StringTable.StringTable.GetResourceString(54544)
        Sql = Sql + StringTable.StringTable.GetResourceString(54576)
        Sql = Sql + StringTable.StringTable.GetResourceString(54638)
        Sql = Sql + StringTable.StringTable.GetResourceString(54666)
        Sql = Sql + StringTable.StringTable.GetResourceString(54692)
        Sql = Sql + StringTable.StringTable.GetResourceString(54718)
        Sql = Sql + StringTable.StringTable.GetResourceString(54810)
        Sql = Sql + StringTable.StringTable.GetResourceString(54842)
        Sql = Sql + StringTable.StringTable.GetResourceString(54868)
        Sql = Sql + StringTable.StringTable.GetResourceString(54926)
        Sql = Sql & StringTable.StringTable.GetResourceString(54986) & SqlText(S_대리점명) & StringTable.StringTable.GetResourceString(55040)

        Sql = Sql + StringTable.StringTable.GetResourceString(55050)
        Sql = Sql + StringTable.StringTable.GetResourceString(55114)
        Sql = Sql + StringTable.StringTable.GetResourceString(55146)
        Sql = Sql + StringTable.StringTable.GetResourceString(55192)
        Sql = Sql + StringTable.StringTable.GetResourceString(55218)
        Sql = Sql + StringTable.StringTable.GetResourceString(55280)
        Sql = Sql + StringTable.StringTable.GetResourceString(55340)
        Sql = Sql + StringTable.StringTable.GetResourceString(55410)
        Sql = Sql + StringTable.StringTable.GetResourceString(55466)
        Sql = Sql + StringTable.StringTable.GetResourceString(55556)
        Sql = Sql + StringTable.StringTable.GetResourceString(55590)
        Sql = Sql + StringTable.StringTable.GetResourceString(55652)
        Sql = Sql + StringTable.StringTable.GetResourceString(55692)
        Sql = Sql + StringTable.StringTable.GetResourceString(55724)
        Sql = Sql + StringTable.StringTable.GetResourceString(55764)
        Sql = Sql & StringTable.StringTable.GetResourceString(55834) & SqlText(S_대리점명) & StringTable.StringTable.GetResourceString(55866)

        Sql = Sql + StringTable.StringTable.GetResourceString(55874)
        Sql = Sql + StringTable.StringTable.GetResourceString(55914)

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(Sql) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(55920) & S_확인코드 & StringTable.StringTable.GetResourceString(56008), vbCritical)
        End If
    End Sub

    Private Shared Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
End Class
End Namespace
