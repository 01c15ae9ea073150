Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2
Imports ItemNotification

Namespace ZENNENO
    Partial Public Class frm_0_0대리점관리자용
        Inherits Form

        Public Sub 배달요금추가변경()


            On Error GoTo 오류처리
            Dim ss1 As String = StringTable.StringTable.GetResourceString(653596) & _slipNumber & StringTable.StringTable.GetResourceString(653732)

            Dim ss1_bm As String = ServerRegistry.Database.GetOneValue(ss1)

            If ss1_bm = "" Then
            Else
                If ss1_bm.IndexOf(StringTable.StringTable.GetResourceString(653742)) >= 0 Then
                    MsgBox("정식서버인증필요!", MsgBoxStyle.Critical)
                    Exit Sub
                End If


            End If

            _isMonitoring = True

            감시상태변경()


            Dim 실제배달료 As Long = 0
            Dim 마일리지 As Long = 0
            Dim 마일리지총액 As Long = 0
            Dim st_charge As String = ""
            Dim 요금종류 As Integer = 0

            _selectedRowIndex4 = _currentRow

            요금종류 = Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells("칼럼_배달요금결제").Value


            GlobalState.AccountKey = Trim(Replace(Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells("칼럼_마일리지").Value.ToString, ",", ""))
            GlobalState.AccountInfo = Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells("칼럼_계좌정보").Value.ToString
            GlobalState.EmployeeId = Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells("칼럼_담당직원").Value.ToString
            GlobalState.BatchId = Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells("칼럼_입금배치").Value.ToString
            GlobalState.BranchId = Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(653882)).Value.ToString

            GlobalState.BasicAmount = 0

            마일리지 = Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells("칼럼_마일리지").Value
            _rowSubsidy = Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells("칼럼_요금청구액").Value

            Dim st_bill As String = Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells("칼럼_실제청구액").Value.ToString

            GlobalState.BillingText = Trim(Replace(st_bill, ",", ""))

            GlobalState.ExtraAmount = 0

            GlobalState.BaseFee = Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(653948)).Value
            st_charge = Trim(Replace(Me.GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(653958)).Value.ToString, StringTable.StringTable.GetResourceString(653970), ""))

            frm_대리점배달요금변경_2016.Close()
            frm_대리점배달요금변경_2016.ShowDialog()


            If GlobalState.BillingText <> GlobalState.NewBillingText Then
            Else
                If GlobalState.ExtraAmount = 0 Then
                    GoTo 감시해제
                End If
            End If

            If 요금종류 > 3 Then
                MsgBox("현재 마일리지로 적용시키는 배달요금은 직접변경이 불가능 합니다." & vbCrLf & _
                       "-----------------------------------------------------------------" & vbCrLf & _
                       "[반품/반송 >>>[직원마일리지]나 [지점마일리지] 선택해서 변경]", MsgBoxStyle.Critical)
                GoTo 감시해제
            End If

            GlobalState.TotalCharge = GlobalState.BaseFee + GlobalState.ExtraAmount
            마일리지총액 = 마일리지 + GlobalState.ExtraAmount


            If 마일리지총액 > 49999 Then
                MsgBox("마일리지 총액이 49,999을 초과할수 없습니다.", MsgBoxStyle.Critical)
                GoTo 감시해제
            End If


            Dim iii As Integer = 0

            Dim 실제배달료금 As Long = 0
            Dim 출발금액 As Long


            출발금액 = GlobalState.ExtraAmount

            Dim ss_rate As String = StringTable.StringTable.GetResourceString(654102) & GlobalState.BatchId & StringTable.StringTable.GetResourceString(654246) & GlobalState.AccountKey & StringTable.StringTable.GetResourceString(654276)

            iii = CInt(Val(StringTable.StringTable.GetResourceString(654286) & ServerRegistry.Database.GetOneValue(ss_rate)))

            If Defaults.RetryCount = 1 Then
                Dim real_money As Long = 0

                ReportBuilder.ReadSingleValue(GlobalState.AccountKey, real_money)

                Dim sum_Global_m As Long = 0
                Dim mile_money As Long = 0

                RecordLoader.ParseStoredLong(sum_Global_m, GlobalState.AccountKey)

                If iii > 0 Then
                    mile_money = Int(출발금액 * iii / 100)
                Else
                    mile_money = 0
                End If

                If 마일리지 <> 0 Or RowIntValueFive = 1 Then
                    If real_money < sum_Global_m + 출발금액 + mile_money Then
                        MsgBox("입금배치 계좌 " & Format(real_money, "###,###,###") & _
                               " - 해당배치 사용금액 : " & Format(sum_Global_m, "###,###,###") & _
                               " - 이번거래금액 : " & Format(출발금액 + mile_money, "###,###,###") & vbCrLf & _
                               "입금배치 금액이 부족해서 진행할 수 없습니다.", MsgBoxStyle.Critical)
                        GoTo 감시해제
                    End If
                Else
                End If

            End If

            GlobalState.TotalCharge = GlobalState.BaseFee + GlobalState.ExtraAmount
            마일리지총액 = 마일리지 + GlobalState.ExtraAmount

            _rowValues(7) = CStr(GlobalState.TotalCharge)

            If 마일리지 <> 0 Or RowIntValueFive = 1 Then

                _rowValues(17) = CStr(마일리지총액)

                If GlobalState.ExtraAmount <> 0 Then

                    Dim 적요 As String = StringTable.StringTable.GetResourceString(654478)
                    Dim reader As SqlDataReader = Nothing
                    Dim con As New SqlConnection()
                    Dim 확인지점 As Integer = 0
                    Dim ss2 As String = ""

                    ss2 = StringTable.StringTable.GetResourceString(654502)
                    ss2 = ss2 & StringTable.StringTable.GetResourceString(654584) & _slipNumber & StringTable.StringTable.GetResourceString(654618)

                    확인지점 = CInt(Long.Parse(StringTable.StringTable.GetResourceString(654628) & ServerRegistry.Database.GetOneValue(ss2)))

                    If 확인지점 <> 요금종류 Then
                        MsgBox("전표 정보확인 요망[작업 중지] - 프로그램 재시작 요망", MsgBoxStyle.Critical)
                        GoTo 감시해제

                    End If


                    If iii > 0 Then
                        GlobalState.BasicAmount = Int(마일리지총액 * iii / 100)

                    End If


                    If Defaults.RetryCount = 1 Then


                    Else

                        ReportBuilder.SaveRecord(GlobalState.ExtraAmount, StringTable.StringTable.GetResourceString(654688), _slipNumber, 적요, GlobalState.SlipDate, GlobalState.BatchId, StringTable.StringTable.GetResourceString(654694))


                        If iii > 0 Then

                            Dim 마일리지_증가분_금액 As Long = 0
                            마일리지_증가분_금액 = Int(GlobalState.ExtraAmount * iii / 100)

                            Dim 적요2 As String = StringTable.StringTable.GetResourceString(654702)

                            ReportBuilder.SaveRecord(마일리지_증가분_금액, StringTable.StringTable.GetResourceString(654732), _slipNumber, 적요2, GlobalState.SlipDate, GlobalState.BatchId, StringTable.StringTable.GetResourceString(654738))

                        End If

                    End If


                    If 요금종류 < 5 And 요금종류 > 1 And Defaults.RetryCount <> 1 Then

                        ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, "", GlobalState.EmployeeId, GlobalState.BranchId, PaymentType)

                        If CallCount = 0 Then
                        Else
                            적요 = StringTable.StringTable.GetResourceString(654746)
                            Dim 분배금액1 As Long = Int(GlobalState.BaseFee * _baseAmount / 100)
                            ReportBuilder.LogMessageStub(분배금액1, StringTable.StringTable.GetResourceString(654792), _slipNumber, 적요, GlobalState.BranchId, GlobalState.branchName)
                            Dim 분배금액2 As Long = Int(GlobalState.BaseFee * _baseAmount / 100)
                            _commissionAmount = Int(GlobalState.TotalCharge * _baseAmount / 100)
                            적요 = StringTable.StringTable.GetResourceString(654798)
                            ReportBuilder.LogMessageStub(_commissionAmount, StringTable.StringTable.GetResourceString(654836), _slipNumber, 적요, GlobalState.BranchId, GlobalState.branchName)
                            _rowValues(11) = CStr(_commissionAmount)
                        End If

                        If 요금종류 = 4 Then

                            If Defaults.RetryCount = 1 Then
                                A_통합_가상계좌일괄_입출하기_20181221_20220101_20250324완료취소(StringTable.StringTable.GetResourceString(654842), StringTable.StringTable.GetResourceString(654848))
                                ServerRegistry.Database.LockFree(GlobalState.lockKey)
                            Else
                                If GlobalState.multiplier * GlobalState.ExtraAmount * RowIntValueFive <> 0 Then
                                    적요 = StringTable.StringTable.GetResourceString(654860)
                                    ReportBuilder.LogMessageStub(GlobalState.ExtraAmount, StringTable.StringTable.GetResourceString(654898), _slipNumber, 적요, GlobalState.BranchId, GlobalState.branchName)
                                End If
                            End If

                        End If

                    Else
                        If 요금종류 = 4 Then

                            If Defaults.RetryCount = 1 Then
                                A_통합_가상계좌일괄_입출하기_20181221_20220101_20250324완료취소(StringTable.StringTable.GetResourceString(654904), StringTable.StringTable.GetResourceString(654910))
                                ServerRegistry.Database.LockFree(GlobalState.lockKey)
                            Else
                                If GlobalState.multiplier * GlobalState.ExtraAmount * RowIntValueFive <> 0 Then
                                    적요 = StringTable.StringTable.GetResourceString(654922)
                                    ReportBuilder.LogMessageStub(GlobalState.ExtraAmount, StringTable.StringTable.GetResourceString(654960), _slipNumber, 적요, GlobalState.BranchId, GlobalState.branchName)
                                End If
                            End If

                            ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, "", GlobalState.EmployeeId, GlobalState.BranchId, PaymentType)

                            If CallCount = 1 Then
                                _commissionAmount = Int(GlobalState.TotalCharge * _baseAmount / 100)
                                _rowValues(11) = CStr(_commissionAmount)
                            Else
                                _commissionAmount = _baseAmount
                                _rowValues(11) = CStr(_commissionAmount)
                            End If

                        Else

                            ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, "", GlobalState.EmployeeId, GlobalState.BranchId, PaymentType)

                            If CallCount = 0 Then
                                _commissionAmount = _baseAmount
                                _rowValues(11) = CStr(_commissionAmount)
                            Else
                                If Defaults.RetryCount <> 1 Then
                                    적요 = StringTable.StringTable.GetResourceString(654966)
                                    Dim 분배금액3 As Long = Int(GlobalState.BaseFee * _baseAmount / 100)
                                    ReportBuilder.LogMessageStub(분배금액3, StringTable.StringTable.GetResourceString(655012), _slipNumber, 적요, GlobalState.BranchId, GlobalState.branchName)
                                    Dim 분배금액4 As Long = Int(GlobalState.BaseFee * _baseAmount / 100)
                                    _commissionAmount = Int(GlobalState.TotalCharge * _baseAmount / 100)
                                    적요 = StringTable.StringTable.GetResourceString(655018)
                                    ReportBuilder.LogMessageStub(_commissionAmount, StringTable.StringTable.GetResourceString(655056), _slipNumber, 적요, GlobalState.BranchId, GlobalState.branchName)
                                    _rowValues(11) = CStr(_commissionAmount)
                                Else
                                End If
                                _commissionAmount = Int(GlobalState.TotalCharge * _baseAmount / 100)
                                _rowValues(11) = CStr(_commissionAmount)
                            End If

                        End If

                    End If

                End If

            Else

            End If

            _rowValues(9) &= StringTable.StringTable.GetResourceString(655062) & GlobalState.CurrentUser & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(655074)

            If GlobalState.NewBillingText.Trim = "" Then
            Else
                _rowValues(8) = GlobalState.NewBillingText
            End If

            If 전표내용변경20191010(StringTable.StringTable.GetResourceString(655080)) Then


                GlobalState.BasicAmount = 0

                ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(655092))


                ItemNotifier.LoadPrimaryValue(GlobalState.BatchId, GlobalState.AccountKey)

                Dim Inserting_time As String = Format(Now, "yyyy-MM-dd HH:mm:ss")

                If Val(DriverCount) < 2 Then
                    ItemNotifier.NotifyMatchingItemSecondary(Inserting_time)
                Else
                    ItemNotifier.NotifyMatchingItemSecondary(Inserting_time)
                    ItemNotifier.NotifyNamedItem(Inserting_time)
                End If


                Dim in_Account_S As String = ""
                Dim in_Account_D As String = ""


                GlobalState.SqlText = ""
                GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655296)
                GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655346)
                GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655432)
                GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(655458) & _currentDateTime & StringTable.StringTable.GetResourceString(655464)
                GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(655472) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(655478)
                GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(655486) & Trim(GlobalState.AccountKey) & StringTable.StringTable.GetResourceString(655492)
                GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(655500) & st_charge & StringTable.StringTable.GetResourceString(655506) & GlobalState.BaseFee & StringTable.StringTable.GetResourceString(655526) & (GlobalState.BaseFee + GlobalState.ExtraAmount) & StringTable.StringTable.GetResourceString(655538)
                GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655576)
                GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655588)
                GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655602)
                GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(655616) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(655622)
                GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655628)


                If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                    ItemNotifier.LoadPrimaryValue(GlobalState.originalSlipNo, GlobalState.AccountKey)
                    in_Account_S = Str(GlobalState.LastRecordNo).Trim

                Else
                    in_Account_S = StringTable.StringTable.GetResourceString(655634)
                End If

                If Val(DriverCount) > 1 Then


                    GlobalState.SqlText = ""
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655646)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655696)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655780)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(655806) & _currentDateTime & StringTable.StringTable.GetResourceString(655812)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(655820) & GlobalState.BranchId & StringTable.StringTable.GetResourceString(655826)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(655834) & Trim(GlobalState.EmployeeId) & StringTable.StringTable.GetResourceString(655840)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(655848) & st_charge & StringTable.StringTable.GetResourceString(655854) & GlobalState.BaseFee & StringTable.StringTable.GetResourceString(655874) & (GlobalState.BaseFee + GlobalState.ExtraAmount) & StringTable.StringTable.GetResourceString(655886)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655924)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655936)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655950)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(655964) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(655970)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(655976)


                    If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                        Me.해당기사_REC_읽어오기_20191010(GlobalState.branchName, GlobalState.currentSlipNo, ItemNotifier.SecondaryValue)
                        in_Account_D = Str(ItemNotifier.SecondaryValue).Trim
                    Else
                        in_Account_D = StringTable.StringTable.GetResourceString(655982)
                    End If


                End If
                ItemNotifier.SendStringReport(GlobalState.originalSlipNo, GlobalState.currentSlipNo, in_Account_S, in_Account_D, Inserting_time)
            Else
                MsgBox("전표저장 오류1 - GJTRUS", MsgBoxStyle.Critical)
            End If

            If 요금종류 = 4 Then

                If Defaults.RetryCount = 1 Then
                    A_통합_가상계좌일괄_입출하기_20181221_20220101_20250324완료취소(StringTable.StringTable.GetResourceString(656028), StringTable.StringTable.GetResourceString(656034))
                    ServerRegistry.Database.LockFree(GlobalState.lockKey)

                Else
                End If


            End If


            부분전표가들어왔을경우처리()
감시해제:
            _isMonitoring = False

            감시상태변경()
            Exit Sub
오류처리:
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Resume 감시해제


        End Sub

    End Class
End Namespace
