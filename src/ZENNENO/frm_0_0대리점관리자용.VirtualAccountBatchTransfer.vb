Namespace ZENNENO
    Partial Public Class frm_0_0대리점관리자용
        Inherits System.Windows.Forms.Form

        Public Sub A_통합_가상계좌일괄_입출하기_20181221_20220101_XX(ByVal S_입출 As String, ByVal s_입출사유 As String)
            Dim v확인작업번호 As String
            Dim objSqlConn As System.Data.SqlClient.SqlConnection
            Dim v지급금액 As Double
            Dim v매입율 As Integer
            Dim v출금건수 As Integer
            Dim v변경후잔액 As Long
            Dim v변경전잔액 As Long
            Dim v입금금액 As Long = 0
            Dim v출금금액 As Long = 0
            Dim v이체수수료액 As Long
            Dim v전표금액 As Long
            Dim v발생금액 As Long
            Dim v건수증여부 As Long
            Dim v현금영수증금액 As Long
            Dim v변경시퀀스번호 As Long
            Dim v기존입금금액 As Long = 0
            Dim v입금 As Long
            Dim v기존출금금액 As Long = 0
            Dim v변경금액 As Long
            Dim v경비총액 As Long
            Dim v수금총액 As Long
            Dim objReader As System.Data.SqlClient.SqlDataReader
            Dim v날짜 As String
            Dim v사건번호 As String
            Dim v입금가상계좌번호 As String
            Dim v출금대리점관리코드 As String
            Dim v입금대리점관리코드 As String
            Dim v출금가상계좌번호 As String
            Dim v원입금대리점관리코드 As String
            Dim v이체수수료전표 As String
            Dim v경비전표 As String
            Dim v입금행이름 As String
            Dim v이체수수료구분 As String
            Dim v시퀀스전표 As String
            Dim v전표금액과이체수수료액 As String
            Dim v은행명 As String = ""

            Dim b와_Insert문 As String
            Dim v입출구분 As String
            Dim v입금내역1 As String
            Dim v전표문 As String
            Dim v작업번호 As String
            Dim 큰락잡기 As String
            Dim Temp_SQL As String
            Dim v내역전표 As String
            Dim v이체전표 As String
            Dim v전표내역 As String
            Dim v입금전표 As String
            Dim Check_SQL As String
            Dim v시퀀스이체전표 As String
            Dim v구분첫글자 As String
            Dim v입금변경액 As Long
            Dim v출금변경액 As Long
            Dim v지급이체수수료액 As String
            Dim v이체수수료전표문 As String
            Dim v매입율01 As Integer
            Dim v매입율SQL As String
            Dim v수수료입금액 As Long
            Dim v수수료출금액 As Long
            Dim i As Integer
            Dim v경비금액 As Long
            Dim v경비대리점관리코드 As String
            Dim v경비코드 As String
            Dim v출금처리구분 As String
            Dim v입금처리구분 As String
            Dim v경비입금액 As Long
            Dim v경비출금액 As Long
            Dim v대체입금액 As Long
            Dim v대체출금액 As Long
            Dim v출금처리입금액 As Long
            Dim v출금처리출금액 As Long
            Dim Temp_Str As String
            Dim v영수증SQL As String

            v입금행이름 = ""
            v출금가상계좌번호 = ""
            v출금대리점관리코드 = ""
            v입금대리점관리코드 = ""
            v원입금대리점관리코드 = ""
            v입금가상계좌번호 = ""
            v출금건수 = 0

            v이체수수료구분 = StringTable.StringTable.GetResourceString(648664)

            v수금총액 = 0
            v현금영수증금액 = 0

            objReader = Nothing

            objSqlConn = New System.Data.SqlClient.SqlConnection

            AppGlobals.GlobalState.SqlText = ""

            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(648674)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(648918)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(649066)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(649140)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(649218)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(649300)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(649378)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(649456)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(649550)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(649656)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(649692) & _slipNumber

            'db열기..
            DataAccess2.ServerRegistry.Server01.GetReader(objSqlConn, AppGlobals.GlobalState.SqlText, objReader)

            Do While objReader.Read = True

                v입금금액 = Val(StringTable.StringTable.GetResourceString(649722) & objReader.Item(StringTable.StringTable.GetResourceString(649728)))
                v출금금액 = Val(StringTable.StringTable.GetResourceString(649736) & objReader.Item(StringTable.StringTable.GetResourceString(649742)))
                v기존입금금액 = Val(StringTable.StringTable.GetResourceString(649752) & objReader.Item(StringTable.StringTable.GetResourceString(649758)))
                v기존출금금액 = Val(StringTable.StringTable.GetResourceString(649770) & objReader.Item(StringTable.StringTable.GetResourceString(649776)))

                v은행명 = objReader.Item(StringTable.StringTable.GetResourceString(649790))
                v입금행이름 = objReader.Item(StringTable.StringTable.GetResourceString(649806))
                v출금가상계좌번호 = objReader.Item(StringTable.StringTable.GetResourceString(649816))

                v출금대리점관리코드 = objReader.Item(StringTable.StringTable.GetResourceString(649828))
                v입금대리점관리코드 = objReader.Item(StringTable.StringTable.GetResourceString(649842))

                v원입금대리점관리코드 = v입금대리점관리코드

                v입금가상계좌번호 = objReader.Item(StringTable.StringTable.GetResourceString(649854))

                v출금건수 = Val(StringTable.StringTable.GetResourceString(649866) & objReader.Item(StringTable.StringTable.GetResourceString(649872)))
                v수금총액 = Val(StringTable.StringTable.GetResourceString(649884) & objReader.Item(StringTable.StringTable.GetResourceString(649890)))
                v현금영수증금액 = Val(StringTable.StringTable.GetResourceString(649910) & objReader.Item(StringTable.StringTable.GetResourceString(649916)))

            Loop

            '연결 끊기..
            DataAccess2.ServerRegistry.Server01.CloseReader(objSqlConn, objReader)

            v작업번호 = Format(Now, StringTable.StringTable.GetResourceString(649942)) & StringTable.StringTable.GetResourceString(649992) & _slipNumber

            v입금 = v입금금액 + v기존입금금액
            v전표금액 = 0
            v발생금액 = 0
            v변경시퀀스번호 = 0

            v입금내역1 = ""

            If v기존입금금액 > 0 Then
                v입금내역1 = v입금행이름
            Else
                v입금내역1 = v입금행이름
            End If

            v입금전표 = ""
            v입출구분 = ""

            If S_입출 = StringTable.StringTable.GetResourceString(650000) Then
                v입출구분 = StringTable.StringTable.GetResourceString(650006)
            Else
                v입출구분 = StringTable.StringTable.GetResourceString(650012)
                v입금내역1 = StringTable.StringTable.GetResourceString(650018) & s_입출사유 & StringTable.StringTable.GetResourceString(650024) & v입금내역1
            End If

            If v출금건수 = 0 Then
                v입금전표 = ""
            Else
                Check_SQL = StringTable.StringTable.GetResourceString(650030) & _slipNumber

                v변경시퀀스번호 = Val(StringTable.StringTable.GetResourceString(650154) & DataAccess2.ServerRegistry.Server01.GetOneValue(Check_SQL))

                App.DataAccess.ReportBuilder.BuildReport(v입금, v입출구분, _slipNumber, v입금내역1, v출금가상계좌번호, v출금대리점관리코드, v작업번호, v입금금액, v기존입금금액, v출금대리점관리코드, v입금전표, v은행명, v변경시퀀스번호)
                v입금전표 = v입금전표 & StringTable.StringTable.GetResourceString(650160)

                If v변경시퀀스번호 <> 0 Then
                    Check_SQL = StringTable.StringTable.GetResourceString(650170) & v출금대리점관리코드 & StringTable.StringTable.GetResourceString(650304) & v출금가상계좌번호 & StringTable.StringTable.GetResourceString(650336)

                    v이체수수료구분 = DataAccess2.ServerRegistry.Server01.GetOneValue(Check_SQL)
                End If
            End If

            If v출금건수 = 0 Then
                v전표금액 = v출금금액
                v입금내역1 = v입금행이름 & StringTable.StringTable.GetResourceString(650346) & v출금금액 & StringTable.StringTable.GetResourceString(650386)

                If S_입출 = StringTable.StringTable.GetResourceString(650394) Then
                    v입출구분 = StringTable.StringTable.GetResourceString(650400)
                Else
                    v입출구분 = StringTable.StringTable.GetResourceString(650406)
                    v입금내역1 = StringTable.StringTable.GetResourceString(650412) & s_입출사유 & StringTable.StringTable.GetResourceString(650418) & v입금내역1
                End If

            Else

                v전표금액 = v입금금액 - v출금금액

                v입금내역1 = v입금행이름 & StringTable.StringTable.GetResourceString(650424) & v입금금액 & StringTable.StringTable.GetResourceString(650438) & v출금금액 & StringTable.StringTable.GetResourceString(650462)

                If S_입출 = StringTable.StringTable.GetResourceString(650470) Then
                    v입출구분 = StringTable.StringTable.GetResourceString(650476)
                Else
                    v입출구분 = StringTable.StringTable.GetResourceString(650482)
                    v입금내역1 = StringTable.StringTable.GetResourceString(650488) & s_입출사유 & StringTable.StringTable.GetResourceString(650494) & v입금내역1
                End If
            End If

            v이체전표 = ""

            If v입금내역1.Length > 199 Then
                v입금내역1 = Mid(v입금내역1, 1, 199)
            End If

            v지급금액 = 0
            v이체수수료액 = 0

            Temp_SQL = StringTable.StringTable.GetResourceString(650500)
            Temp_SQL = Temp_SQL & StringTable.StringTable.GetResourceString(650626) & v입금대리점관리코드 & StringTable.StringTable.GetResourceString(650648) & v입금가상계좌번호 & StringTable.StringTable.GetResourceString(650674)

            Try
                v지급금액 = Val(DataAccess2.ServerRegistry.Server01.GetOneValue(Temp_SQL))
            Catch ex As Exception

                v지급금액 = 0

            End Try

            v전표금액과이체수수료액 = ""

            v매입율 = Val(StringTable.StringTable.GetResourceString(650682) & DataAccess2.ServerRegistry.Server01.GetOneValue(StringTable.StringTable.GetResourceString(650688) & v출금대리점관리코드 & StringTable.StringTable.GetResourceString(650848)))

            If v매입율 = 0 And v이체수수료구분.IndexOf(StringTable.StringTable.GetResourceString(650858)) >= 0 And AppGlobals.GlobalState.UserGrade <> StringTable.StringTable.GetResourceString(650864) Then

                v이체수수료액 = 0

            ElseIf v매입율 = 1 And v변경시퀀스번호 > 0 And v이체수수료구분.IndexOf(StringTable.StringTable.GetResourceString(650878)) >= 0 Then

                v이체수수료액 = Int(Fix(v전표금액 * 3.3 / 100))

            ElseIf v지급금액 > 0 Then

                '이체수수료율로 이체수수료액을 구한다...
                v이체수수료액 = Int(Fix(v지급금액 * v전표금액 / 100))

            Else

                v전표금액과이체수수료액 = DataAccess2.ServerRegistry.Server01.GetOneValue(StringTable.StringTable.GetResourceString(650884) & v출금대리점관리코드 & StringTable.StringTable.GetResourceString(651034) & v출금가상계좌번호 & StringTable.StringTable.GetResourceString(651066))

                If Val(v전표금액과이체수수료액) > 0 Then
                    v이체수수료액 = Int(Fix(v전표금액 * 3.3 / 100))
                End If

            End If

            App.DataAccess.ReportBuilder.BuildErrorReport(v전표금액, v입출구분, _slipNumber, v입금내역1, v입금대리점관리코드, v입금가상계좌번호, v작업번호, v입금금액, v출금금액, v이체전표, v이체수수료액)

            v변경금액 = 0
            v사건번호 = ""
            v날짜 = ""
            v변경전잔액 = 0
            v변경후잔액 = 0

            App.DataAccess.ReportBuilder.ReadRecordFields(v입금대리점관리코드, v변경금액, v발생금액, v사건번호, v날짜, v변경전잔액, v변경후잔액)

            v건수증여부 = 0

            If v기존입금금액 > 0 Then

                v입금내역1 = v입금행이름 & StringTable.StringTable.GetResourceString(651074) & v출금금액 & StringTable.StringTable.GetResourceString(651092) & (v변경후잔액 + v변경전잔액) & StringTable.StringTable.GetResourceString(651112)

                v건수증여부 = v기존입금금액 + v출금금액 - (v변경후잔액 + v변경전잔액)

            Else

                v입금내역1 = v입금행이름 & StringTable.StringTable.GetResourceString(651120) & v출금금액 & StringTable.StringTable.GetResourceString(651138) & (v변경후잔액 + v변경전잔액) & StringTable.StringTable.GetResourceString(651158)

                v건수증여부 = v출금금액 - (v변경후잔액 + v변경전잔액)

            End If

            v전표내역 = ""

            If S_입출 = StringTable.StringTable.GetResourceString(651166) Then
                v입출구분 = StringTable.StringTable.GetResourceString(651172)
            Else
                v입출구분 = StringTable.StringTable.GetResourceString(651178)
                v입금내역1 = StringTable.StringTable.GetResourceString(651184) & s_입출사유 & StringTable.StringTable.GetResourceString(651190) & v입금내역1
            End If

            If v입금내역1.Length > 199 Then
                v입금내역1 = Mid(v입금내역1, 1, 199)
            End If

            App.DataAccess.ReportBuilder.BuildMessage(v건수증여부, v입출구분, _slipNumber, v입금내역1, v입금대리점관리코드, v출금대리점관리코드, v입출구분, AppGlobals.GlobalState.OperatorName, v작업번호, v기존입금금액, v출금금액, v전표내역, AppGlobals.GlobalState.BranchNo, v출금가상계좌번호, v입금가상계좌번호)

            v입금내역1 = v입금행이름 & v출금대리점관리코드 & StringTable.StringTable.GetResourceString(651196) & v변경금액 & StringTable.StringTable.GetResourceString(651216)

            v내역전표 = ""

            If S_입출 = StringTable.StringTable.GetResourceString(651224) Then
                v입출구분 = StringTable.StringTable.GetResourceString(651230)
            Else
                v입출구분 = StringTable.StringTable.GetResourceString(651236)
                v입금내역1 = StringTable.StringTable.GetResourceString(651242) & s_입출사유 & StringTable.StringTable.GetResourceString(651248) & v입금내역1
            End If

            If v입금내역1.Length > 199 Then
                v입금내역1 = Mid(v입금내역1, 1, 199)
            End If

            App.DataAccess.ReportBuilder.BuildReport(v발생금액, v입출구분, _slipNumber, v입금내역1, v입금대리점관리코드, v출금가상계좌번호, v입금가상계좌번호, v입출구분, v작업번호, v입금, v전표금액, v내역전표, v출금대리점관리코드, v사건번호, v변경전잔액, v날짜, v변경후잔액)

            v시퀀스전표 = ""

            If v변경시퀀스번호 > 0 Then

                If S_입출 = StringTable.StringTable.GetResourceString(651254) Then
                    v입출구분 = StringTable.StringTable.GetResourceString(651260)
                Else
                    v입출구분 = StringTable.StringTable.GetResourceString(651266)
                End If

                v시퀀스이체전표 = ""
                v구분첫글자 = Mid(v이체수수료구분 & StringTable.StringTable.GetResourceString(651272), 1, 1)
                v입금내역1 = StringTable.StringTable.GetResourceString(651278)

                Select Case v구분첫글자
                    Case StringTable.StringTable.GetResourceString(651300)

                        App.DataAccess.ReportBuilder.BuildDetailedReport(v변경시퀀스번호, v입출구분, _slipNumber, v입금내역1, v출금대리점관리코드, v출금대리점관리코드, v입출구분, AppGlobals.GlobalState.OperatorName, v작업번호, 0, 0, v시퀀스이체전표, 0, 0, v출금가상계좌번호, v입금가상계좌번호, StringTable.StringTable.GetResourceString(651306), v원입금대리점관리코드)

                    Case StringTable.StringTable.GetResourceString(651316), StringTable.StringTable.GetResourceString(651322)

                        v출금변경액 = 0
                        v입금변경액 = 0

                        If v구분첫글자 = StringTable.StringTable.GetResourceString(651328) Then
                            v출금변경액 = 0
                            v입금변경액 = v변경시퀀스번호
                        Else
                            v사건번호 = StringTable.StringTable.GetResourceString(651334)
                            v출금변경액 = v변경시퀀스번호
                            v입금변경액 = 0
                        End If

                        App.DataAccess.ReportBuilder.BuildRequest(v변경시퀀스번호, v입출구분, _slipNumber, v입금내역1, v출금대리점관리코드, v출금가상계좌번호, v입금가상계좌번호, v입출구분, v작업번호, v변경시퀀스번호, 0, v시퀀스이체전표, v출금대리점관리코드, v사건번호, v출금변경액, v날짜, v입금변경액, StringTable.StringTable.GetResourceString(651344))

                End Select

                If v시퀀스이체전표.Trim() <> "" Then
                    v시퀀스전표 = StringTable.StringTable.GetResourceString(651354) & v시퀀스이체전표
                End If
            End If

            v이체수수료전표 = ""

            If AppGlobals.GlobalState.FeeMode = 1 Then
                If v변경시퀀스번호 <> 0 Then
                ElseIf v매입율 = 1 And v변경시퀀스번호 > 0 Then
                ElseIf Val(v전표금액과이체수수료액) > 0 Then
                Else
                    v이체수수료액 = 0
                End If
            End If

            If v이체수수료액 > 0 Then

                If S_입출 = StringTable.StringTable.GetResourceString(651364) Then
                    v입출구분 = StringTable.StringTable.GetResourceString(651370)
                Else
                    v입출구분 = StringTable.StringTable.GetResourceString(651376)
                End If

                v이체수수료전표문 = ""
                v지급이체수수료액 = StringTable.StringTable.GetResourceString(651382)

                If v이체수수료구분 = StringTable.StringTable.GetResourceString(651388) Or (v매입율 = 1 And v변경시퀀스번호 > 0 And v이체수수료구분.IndexOf(StringTable.StringTable.GetResourceString(651396)) >= 0) Then
                    v지급이체수수료액 = StringTable.StringTable.GetResourceString(651402)
                End If

                v입금내역1 = StringTable.StringTable.GetResourceString(651408)

                Select Case v지급이체수수료액
                    Case StringTable.StringTable.GetResourceString(651434)

                        v매입율01 = 0

                        If v지급금액 <> 0 Then

                            v매입율SQL = StringTable.StringTable.GetResourceString(651440)
                            v매입율SQL = v매입율SQL & StringTable.StringTable.GetResourceString(651582) & v입금대리점관리코드 & StringTable.StringTable.GetResourceString(651604) & v입금가상계좌번호 & StringTable.StringTable.GetResourceString(651630)

                            Try

                                v매입율01 = Val(DataAccess2.ServerRegistry.Server01.GetOneValue(v매입율SQL))

                            Catch ex As Exception

                                v매입율01 = 0

                            End Try

                        End If

                        If v매입율01 = 0 Then

                            App.DataAccess.ReportBuilder.BuildDetailedReport(v이체수수료액, v입출구분, _slipNumber, v입금내역1, v입금대리점관리코드, v입금대리점관리코드, v입출구분, AppGlobals.GlobalState.OperatorName, v작업번호, 0, 0, v이체수수료전표문, 0, 0, v출금가상계좌번호, v입금가상계좌번호, StringTable.StringTable.GetResourceString(651638), v원입금대리점관리코드)

                        Else

                            App.DataAccess.ReportBuilder.BuildDetailedReport(v이체수수료액, v입출구분, _slipNumber, v입금내역1, v출금대리점관리코드, v출금대리점관리코드, v입출구분, AppGlobals.GlobalState.OperatorName, v작업번호, 0, 0, v이체수수료전표문, 0, 0, v출금가상계좌번호, v입금가상계좌번호, StringTable.StringTable.GetResourceString(651650), v원입금대리점관리코드)

                        End If

                    Case StringTable.StringTable.GetResourceString(651662), StringTable.StringTable.GetResourceString(651668)

                        v수수료출금액 = 0
                        v수수료입금액 = 0

                        If v지급이체수수료액 = StringTable.StringTable.GetResourceString(651674) Then
                            v수수료출금액 = 0
                            v수수료입금액 = v이체수수료액
                        Else
                            v사건번호 = StringTable.StringTable.GetResourceString(651680)
                            v수수료출금액 = v이체수수료액
                            v수수료입금액 = 0
                        End If

                        App.DataAccess.ReportBuilder.BuildRequest(v이체수수료액, v입출구분, _slipNumber, v입금내역1, v출금대리점관리코드, v출금가상계좌번호, v입금가상계좌번호, v입출구분, v작업번호, v이체수수료액, 0, v이체수수료전표문, v출금대리점관리코드, v사건번호, v수수료출금액, v날짜, v수수료입금액, StringTable.StringTable.GetResourceString(651692))

                End Select

                If v이체수수료전표문.Trim() <> "" Then
                    v이체수수료전표 = StringTable.StringTable.GetResourceString(651704) & v이체수수료전표문
                End If

            End If

            App.DataAccess.ReportBuilder.LoadRecords(v입금대리점관리코드, v출금가상계좌번호, v입금가상계좌번호)

            v경비전표 = ""
            v전표문 = ""
            v경비총액 = 0

            If App.DataAccess.ReportBuilder.QueuedCount > 0 Then

                For i = 1 To App.DataAccess.ReportBuilder.QueuedCount

                    v경비금액 = 0

                    Select Case App.DataAccess.ReportBuilder.Codes(i)
                        Case StringTable.StringTable.GetResourceString(651714)

                            If Val(App.DataAccess.ReportBuilder.Flags(i)) <> 0 Then
                                v경비금액 = App.DataAccess.ReportBuilder.ReportTimestamps(i) + Int(v수금총액 * Val(App.DataAccess.ReportBuilder.Flags(i)) / 100)
                            Else
                                v경비금액 = App.DataAccess.ReportBuilder.ReportTimestamps(i)
                            End If

                            v경비금액 = v변경시퀀스번호

                        Case Else

                            If Val(App.DataAccess.ReportBuilder.Flags(i)) <> 0 Then
                                v경비금액 = App.DataAccess.ReportBuilder.ReportTimestamps(i) + Int(v입금금액 * Val(App.DataAccess.ReportBuilder.Flags(i)) / 100)
                            Else
                                v경비금액 = App.DataAccess.ReportBuilder.ReportTimestamps(i)
                            End If

                    End Select

                    If v경비금액 = 0 Then
                    Else

                        v경비총액 = v경비총액 + v경비금액

                        v입금처리구분 = Mid(App.DataAccess.ReportBuilder.ReportSources(i), 1, 1)
                        v출금처리구분 = Mid(App.DataAccess.ReportBuilder.ReportSources(i), 2, 1)

                        v경비대리점관리코드 = ""
                        v경비코드 = App.DataAccess.ReportBuilder.Codes(i)

                        Select Case App.DataAccess.ReportBuilder.Codes(i)
                            Case StringTable.StringTable.GetResourceString(651734)

                                v입금내역1 = StringTable.StringTable.GetResourceString(651754) & Format(v수금총액, StringTable.StringTable.GetResourceString(651774)) & Format(v경비금액, StringTable.StringTable.GetResourceString(651812)) & StringTable.StringTable.GetResourceString(651848) & App.DataAccess.ReportBuilder.Flags(i)

                                If App.DataAccess.ReportBuilder.TargetCodes(i) = "" Then
                                    v경비대리점관리코드 = v입금대리점관리코드
                                Else
                                    v경비대리점관리코드 = App.DataAccess.ReportBuilder.TargetCodes(i)
                                End If

                            Case Else

                                v입금내역1 = App.DataAccess.ReportBuilder.Categories(i)

                                If App.DataAccess.ReportBuilder.TargetCodes(i) = "" Then
                                    v경비대리점관리코드 = v입금대리점관리코드
                                ElseIf App.DataAccess.ReportBuilder.TargetCodes(i) = StringTable.StringTable.GetResourceString(651864) Then
                                    v경비대리점관리코드 = v입금대리점관리코드
                                Else
                                    v경비대리점관리코드 = v출금대리점관리코드
                                End If

                        End Select

                        If S_입출 = StringTable.StringTable.GetResourceString(651878) Then
                            v입출구분 = StringTable.StringTable.GetResourceString(651884)
                        Else
                            v입출구분 = StringTable.StringTable.GetResourceString(651890)
                        End If

                        Select Case v입금처리구분
                            Case StringTable.StringTable.GetResourceString(651896)

                                App.DataAccess.ReportBuilder.BuildSummary(v경비금액, v입출구분, _slipNumber, v입금내역1, v출금가상계좌번호, v출금대리점관리코드, v작업번호, 0, 0, v출금대리점관리코드, v전표문, v경비코드, 0)
                                v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(651902) & v전표문

                            Case StringTable.StringTable.GetResourceString(651912)

                                App.DataAccess.ReportBuilder.BuildReport(v경비금액, v입출구분, _slipNumber, v입금내역1, v입금대리점관리코드, v입금가상계좌번호, v작업번호, v경비금액, 0, v전표문, 0)
                                v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(651918) & v전표문

                            Case StringTable.StringTable.GetResourceString(651928)

                                App.DataAccess.ReportBuilder.BuildDetailedReport(v경비금액, v입출구분, _slipNumber, v입금내역1, v입금대리점관리코드, v출금대리점관리코드, StringTable.StringTable.GetResourceString(651934), AppGlobals.GlobalState.OperatorName, v작업번호, 0, 0, v전표문, 0, 0, v출금가상계좌번호, v입금가상계좌번호, v경비코드, v원입금대리점관리코드)
                                v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(651940) & v전표문

                            Case StringTable.StringTable.GetResourceString(651950)

                                v경비출금액 = 0
                                v경비입금액 = 0
                                v경비출금액 = 0
                                v경비입금액 = v변경후잔액

                                App.DataAccess.ReportBuilder.BuildRequest(v입금, v입출구분, _slipNumber, v입금내역1, v경비대리점관리코드, v출금가상계좌번호, v입금가상계좌번호, v입출구분, v작업번호, v입금, 0, v전표문, v출금대리점관리코드, v사건번호, v경비출금액, v날짜, v경비입금액, v경비코드)
                                v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(651956) & v전표문

                            Case StringTable.StringTable.GetResourceString(651966)

                                v대체출금액 = 0
                                v대체입금액 = 0

                                If App.DataAccess.ReportBuilder.Codes(i) = StringTable.StringTable.GetResourceString(651972) Then

                                    v사건번호 = StringTable.StringTable.GetResourceString(651982)
                                    v대체출금액 = v변경전잔액
                                    v대체입금액 = 0

                                    App.DataAccess.ReportBuilder.BuildRequest(v입금, v입출구분, _slipNumber, v입금내역1, v경비대리점관리코드, v출금가상계좌번호, v입금가상계좌번호, v입출구분, v작업번호, v입금, 0, v전표문, v출금대리점관리코드, v사건번호, v대체출금액, v날짜, v대체입금액, v경비코드)
                                    v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(651992) & v전표문

                                Else

                                    v대체출금액 = v변경전잔액
                                    v대체입금액 = 0

                                    App.DataAccess.ReportBuilder.BuildRequest(v입금, v입출구분, _slipNumber, v입금내역1, v경비대리점관리코드, v출금가상계좌번호, v입금가상계좌번호, v입출구분, v작업번호, v입금, 0, v전표문, v출금대리점관리코드, v사건번호, v대체출금액, v날짜, v대체입금액, v경비코드)
                                    v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(652002) & v전표문

                                End If

                        End Select

                        If S_입출 = StringTable.StringTable.GetResourceString(652012) Then
                            v입출구분 = StringTable.StringTable.GetResourceString(652018)
                        Else
                            v입출구분 = StringTable.StringTable.GetResourceString(652024)
                        End If

                        Select Case v출금처리구분
                            Case StringTable.StringTable.GetResourceString(652030)

                                App.DataAccess.ReportBuilder.BuildSummary(v경비금액, v입출구분, _slipNumber, v입금내역1, v출금가상계좌번호, v출금대리점관리코드, v작업번호, 0, 0, v출금대리점관리코드, v전표문, v경비코드, 0)
                                v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(652036) & v전표문

                            Case StringTable.StringTable.GetResourceString(652046)

                                App.DataAccess.ReportBuilder.BuildReport(v경비금액, v입출구분, _slipNumber, v입금내역1, v입금대리점관리코드, v입금가상계좌번호, v작업번호, v경비금액, 0, v전표문, 0)
                                v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(652052) & v전표문

                            Case StringTable.StringTable.GetResourceString(652062)

                                App.DataAccess.ReportBuilder.BuildDetailedReport(v경비금액, v입출구분, _slipNumber, v입금내역1, v경비대리점관리코드, v출금대리점관리코드, v입출구분, AppGlobals.GlobalState.OperatorName, v작업번호, 0, 0, v전표문, 0, 0, v출금가상계좌번호, v입금가상계좌번호, v경비코드, v원입금대리점관리코드)
                                v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(652068) & v전표문

                            Case StringTable.StringTable.GetResourceString(652078)

                                App.DataAccess.ReportBuilder.BuildDetailedReport(v경비금액, v입출구분, _slipNumber, v입금내역1, v경비대리점관리코드, v출금대리점관리코드, v입출구분, AppGlobals.GlobalState.OperatorName, v작업번호, 0, 0, v전표문, 0, 0, v출금가상계좌번호, v입금가상계좌번호, v경비코드, v원입금대리점관리코드)
                                v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(652084) & v전표문

                            Case StringTable.StringTable.GetResourceString(652094), StringTable.StringTable.GetResourceString(652100)

                                v출금처리출금액 = 0
                                v출금처리입금액 = 0

                                If v출금처리구분 = StringTable.StringTable.GetResourceString(652106) Then
                                    v출금처리출금액 = 0
                                    v출금처리입금액 = v변경후잔액
                                Else
                                    v출금처리출금액 = v변경전잔액
                                    v출금처리입금액 = 0
                                End If

                                App.DataAccess.ReportBuilder.BuildRequest(v입금, v입출구분, _slipNumber, v입금내역1, v경비대리점관리코드, v출금가상계좌번호, v입금가상계좌번호, v입출구분, v작업번호, v입금, 0, v전표문, v출금대리점관리코드, v사건번호, v출금처리출금액, v날짜, v출금처리입금액, v경비코드)
                                v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(652112) & v전표문

                        End Select

                    End If

                Next

            End If

            If v현금영수증금액 <> 0 Then

                If v입금가상계좌번호 = "" Then
                    Temp_Str = v출금대리점관리코드
                    v영수증SQL = StringTable.StringTable.GetResourceString(652122)

                    App.DataAccess.ReportBuilder.BuildDetailedReport(v현금영수증금액, StringTable.StringTable.GetResourceString(652138), _slipNumber, StringTable.StringTable.GetResourceString(652144), Temp_Str, v출금대리점관리코드, StringTable.StringTable.GetResourceString(652160), AppGlobals.GlobalState.OperatorName, v작업번호, 0, 0, v전표문, 0, 0, v출금가상계좌번호, v입금가상계좌번호, v영수증SQL, v원입금대리점관리코드)

                    v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(652166) & v전표문
                Else

                    App.DataAccess.ReportBuilder.BuildReport(v현금영수증금액, StringTable.StringTable.GetResourceString(652176), _slipNumber, StringTable.StringTable.GetResourceString(652182), v입금대리점관리코드, v입금가상계좌번호, v작업번호, v현금영수증금액, 0, v전표문, 0)

                    v경비전표 = v경비전표 & StringTable.StringTable.GetResourceString(652198) & v전표문

                End If

            End If

            If CheckMain(v출금대리점관리코드, v입금대리점관리코드, Str(_slipNumber), v경비총액, 1) = False Then
                MsgBox(StringTable.StringTable.GetResourceString(652208), MsgBoxStyle.Critical)
                Exit Sub
            End If

            b와_Insert문 = ""

            b와_Insert문 = StringTable.StringTable.GetResourceString(652324) & v입금전표 & StringTable.StringTable.GetResourceString(652368) & v이체전표 & StringTable.StringTable.GetResourceString(652378) & v전표내역 & StringTable.StringTable.GetResourceString(652388) & v내역전표 & v시퀀스전표 & v이체수수료전표 & v경비전표 & StringTable.StringTable.GetResourceString(652398)

            AppGlobals.GlobalState.lockKey = DataAccess2.ServerRegistry.Server01.LockRequest(5, v출금대리점관리코드, v입금대리점관리코드)

            큰락잡기 = StringTable.StringTable.GetResourceString(652450)
            큰락잡기 = 큰락잡기 & StringTable.StringTable.GetResourceString(652530)
            큰락잡기 = 큰락잡기 & StringTable.StringTable.GetResourceString(652566) & _slipNumber

            If Val(DataAccess2.ServerRegistry.Server01.GetOneValue(큰락잡기)) > 3 Then
                If Not AppGlobals.GlobalState.lockKey.Equals("") Then DataAccess2.ServerRegistry.Server01.LockFree(AppGlobals.GlobalState.lockKey)
                _isCancelled = False
                Exit Sub
            End If

            If AppGlobals.GlobalState.lockKey.Equals("") Then
                _isCancelled = False
                Exit Sub
            End If

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(b와_Insert문) = -1 Then

                DataAccess2.ServerRegistry.Server01.LockFree(AppGlobals.GlobalState.lockKey)

                MsgBox(StringTable.StringTable.GetResourceString(652596) & _slipNumber & StringTable.StringTable.GetResourceString(652660), MsgBoxStyle.Critical)
                Exit Sub

            End If

            App.DataAccess.ReportBuilder.SaveRecord(v입금대리점관리코드, v작업번호)

            If v입금대리점관리코드.Trim() <> v출금대리점관리코드.Trim() Then

                App.DataAccess.ReportBuilder.SaveRecord(v출금대리점관리코드, v작업번호)

            End If

            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(652670)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(652724)

            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(652772) & v작업번호 & StringTable.StringTable.GetResourceString(652804)

            v확인작업번호 = v작업번호

            If v작업번호 = DataAccess2.ServerRegistry.Server01.GetOneValue(AppGlobals.GlobalState.SqlText) Then

            Else
                DataAccess2.ServerRegistry.Server01.LockFree(AppGlobals.GlobalState.lockKey)
                _isCancelled = False

                MsgBox(StringTable.StringTable.GetResourceString(652812) & v확인작업번호 & StringTable.StringTable.GetResourceString(652868), MsgBoxStyle.Critical)
                Exit Sub

            End If

            _isCancelled = True

        End Sub

    End Class
End Namespace
