Imports AppGlobals
Imports AppSettings
Imports DataAccess2
Imports App.DataAccess

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Private Sub AssignVirtualAccount(sender As Object, e As EventArgs)

        GlobalState.사용자암호 = ""
        frm_사용자암호입력.ShowDialog()

        Dim checkMode As Integer
        Dim dbInfo As String
        dbInfo = ServerRegistry.Server01.GetOneValue("select 사용자암호 from T_회원 where 회원번호 = '" + SqlText(GlobalState.DatabaseName) + "'")
        checkMode = 1

        If checkMode = 0 Then
            If GlobalState.g_bEngineering Then
                If GlobalState.g_Gunsetmode = 1 Then
                    If Not GlobalState.사용자암호 = GlobalState.g_ManagerPassword Then
                        MsgBox("사용자 암호가 일치하지 않습니다. 다시 입력 후 확인 바랍니다." + vbCrLf + "혹시 본사에 문의사항이 있는 경우" + vbCrLf + "거래처 코드와 매장코드, 암호화 토큰을 보내면 빠른 조치가 가능합니다.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                Else
                    If Not GlobalState.사용자암호 = GlobalState.g_StorePassword Then
                        MsgBox("사용자 암호가 일치하지 않습니다. 다시 입력 후 확인 바랍니다." + vbCrLf + "혹시 본사에 문의사항이 있는 경우" + vbCrLf + "거래처 코드와 매장코드, 암호화 토큰을 보내면 빠른 조치가 가능합니다.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
            Else
                If GlobalState.g_Gunsetmode = 1 Then
                    If Not GlobalState.사용자암호 = GlobalState.g_ManagerPassword Then
                        MsgBox("사용자 암호가 일치하지 않습니다. 다시 입력 후 확인 바랍니다." + vbCrLf + "혹시 본사에 문의사항이 있는 경우" + vbCrLf + "거래처 코드와 매장코드, 암호화 토큰을 보내면 빠른 조치가 가능합니다.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                Else
                    If Not GlobalState.사용자암호 = GlobalState.g_DealerPassword Then
                        MsgBox("사용자 암호가 일치하지 않습니다. 다시 입력 후 확인 바랍니다." + vbCrLf + "혹시 본사에 문의사항이 있는 경우" + vbCrLf + "거래처 코드와 매장코드, 암호화 토큰을 보내면 빠른 조치가 가능합니다.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
            End If
        Else
            If GlobalState.g_Gunsetmode = 1 Then
                If Not GlobalState.사용자암호 = dbInfo Then
                    MsgBox("사용자 암호가 일치하지 않습니다. 다시 입력 후 확인 바랍니다." + vbCrLf + "혹시 본사에 문의사항이 있는 경우" + vbCrLf + "거래처 코드와 매장코드, 암호화 토큰을 보내면 빠른 조치가 가능합니다.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                If Not GlobalState.사용자암호 = dbInfo Then
                    MsgBox("사용자 암호가 일치하지 않습니다. 다시 입력 후 확인 바랍니다." + vbCrLf + "혹시 본사에 문의사항이 있는 경우" + vbCrLf + "거래처 코드와 매장코드, 암호화 토큰을 보내면 빠른 조치가 가능합니다.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
        End If

        Defaults.ServerPort = 3
        GetDealerComboBox4().Text = "농협은행"
        Defaults.LastUpdateTicks = 0

        Select Case Defaults.ServerPort
            Case 1, 2

            Case 3
                Defaults.ProxyPassword = Me._driverCode

                Defaults.ProxyUser = ""

                Defaults.UpdateUrl = GlobalState.g_StoreCode + GlobalState.DatabaseName + Format(Now, "yyyyMMddHHmmss") + "_BANKING_ID_" + CStr(Defaults.ServerPort)

                Call frmWebBanking.WC_해당은행_가상계좌번호_할당하기(GetDealerComboBox4().Text)

                Defaults.LastUpdateTicks = 178880

                If Defaults.LastUpdateTicks > 0 Then
                    GetValueLabel().Text = Defaults.ServerVersion

                    GetTotalLabel6().Text = GetDealerComboBox4().Text
                    Defaults.ServerRegion = GetDealerComboBox4().Text

                    Application.DoEvents()

                    GlobalState.g_UserMessage = ""

                    '우선 가상계좌를 기록한다.
                    Select Case Defaults.ServerPort
                        Case 1
                            GlobalState.g_UserMessage = GlobalState.g_UserMessage + "insert into " + SqlText(GlobalState.DatabaseName) + ".dbo.T_가상계좌원장 "
                            GlobalState.g_UserMessage += "(iACNo) VALUES ('')"
                        Case 2
                            Exit Sub
                        Case 3
                            Defaults.ProxyPassword = Me._driverCode
                            GlobalState.g_UserMessage = GlobalState.g_UserMessage + "insert into " + SqlText(GlobalState.DatabaseName) + ".dbo.T_가상계좌원장 "
                            GlobalState.g_UserMessage += "(iACNo) VALUES"
                            GlobalState.g_UserMessage = GlobalState.g_UserMessage + " ('" + SqlText(Defaults.ProxyPassword) + "')"
                        Case Else
                            Exit Sub
                    End Select

                    ServerRegistry.Server01.ExecuteSQL(GlobalState.g_UserMessage)

                    '회원번호, UID, 은행코드, 가상계좌번호를 기록해 준다.
                    GlobalState.g_UserMessage = "insert into T_가상계좌_기록 "
                    GlobalState.g_UserMessage += "(가상계좌번호, 전화번호, 회원번호, 처리상태, "
                    GlobalState.g_UserMessage += "UID, 처리결과, 은행코드, 생성일시) "
                    GlobalState.g_UserMessage += "VALUES"
                    GlobalState.g_UserMessage += " ("

                    Dim 은행코드 As String = ""
                    은행코드 = "007"

                    Select Case Defaults.ServerPort
                        Case 1
                            Exit Sub
                        Case 2
                            Exit Sub
                        Case 3
                            GlobalState.g_UserMessage = GlobalState.g_UserMessage + "'" + SqlText(Defaults.ServerRegion) + "', "
                            GlobalState.g_UserMessage = GlobalState.g_UserMessage + "'" + SqlText(Defaults.ServerVersion) + "', "
                            GlobalState.g_UserMessage = GlobalState.g_UserMessage + "'" + SqlText(GlobalState.DatabaseName) + "', "
                            GlobalState.g_UserMessage += "'대기', "
                            GlobalState.g_UserMessage = GlobalState.g_UserMessage + "'" + SqlText(Defaults.ProxyPassword) + "', "
                            GlobalState.g_UserMessage += "'', "
                            GlobalState.g_UserMessage = GlobalState.g_UserMessage + "'" + 은행코드 + "', "
                            GlobalState.g_UserMessage += "getdate()"
                    End Select
                    GlobalState.g_UserMessage += ")"

                    If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.g_UserMessage) = -1 Then
                        GetSidePanel2().Visible = False
                    Else
                        Exit Select
                    End If

                    Dim mReserved As Long
                    mReserved = 0

                    Select Case Defaults.ServerPort
                        Case 1, 2
                        Case 3
                            ReportBuilder.QueryRecord("OT", IsProcessed, ResultAccount, ResultMessage, "", Defaults.ProxyPassword, 0, ResponseCode, ErrorCode, ResponseDetail, "", TransactionId, 0, mReserved, Defaults.Checksum)
                            If Not ResultAccount = Defaults.ServerVersion Then
                                MsgBox(Defaults.UpdateUrl + "가상계좌 신규등록에 실패했습니다. 이 장치에서 확인이 불가합니다. 관련 정보를 본사에 통지를 해야 합니다. (iBank코드 3) ", MsgBoxStyle.Critical)
                            End If
                    End Select
                End If

                통합가상계좌_삭제후_다시기록한다_20210405()

                MsgBox("통합가상계좌_삭제후_다시기록한다_20210405 완료", MsgBoxStyle.Information)
        End Select

    End Sub

End Class
End Namespace
