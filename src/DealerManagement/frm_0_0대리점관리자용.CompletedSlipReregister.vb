Namespace ZENNENO
    Partial Public Class frm_0_0대리점관리자용
        Inherits System.Windows.Forms.Form

        Public Sub 완료된전표_동일하게_재등록_20220412()

            Dim strSQL As String = ""
            Dim dr As SqlClient.SqlDataReader = Nothing
            Dim Connect As New SqlClient.SqlConnection

            strSQL = StringTable.StringTable.GetResourceString(672282)
            strSQL += StringTable.StringTable.GetResourceString(672328) & _slipNumber

            Dim 회사명 As String = ""
            Dim 그룹차량 As String = ""
            Dim 사업자번호 As String = ""
            Dim 가맹점번호 As String = ""
            Dim i_선불콜여부 As Integer = 0
            Dim 출발지상세 As String = ""
            Dim 등록아이디 As String = ""
            Dim 도착지상세 As String = ""
            Dim i_도착지_경유지여부 As Integer = 0
            Dim l_추가지급액 As Long = 0
            Dim l_추가지급액_실결제금액 As Long = 0
            Dim l_GIS번호2 As Long = 0
            Dim 콜센타코드2 As String = ""

            OperatorId = ""
            Try

                Call DataAccess2.ServerRegistry.Server01.GetReader(Connect, strSQL, dr)

                Do While dr.Read = True

                    OperatorId = CStr(dr(StringTable.StringTable.GetResourceString(672360)))
                    SlipCustomerIds(0) = CStr(dr(StringTable.StringTable.GetResourceString(672372)))
                    SlipCharges(0) = CLng(Val(StringTable.StringTable.GetResourceString(672382) & dr(StringTable.StringTable.GetResourceString(672388))))

                    회사명 = CStr(dr(StringTable.StringTable.GetResourceString(672396)))
                    그룹차량 = CStr(dr(StringTable.StringTable.GetResourceString(672404)))
                    사업자번호 = CStr(dr(StringTable.StringTable.GetResourceString(672420)))
                    가맹점번호 = CStr(dr(StringTable.StringTable.GetResourceString(672432)))

                    SlipNumbers(0) = CLng(dr(StringTable.StringTable.GetResourceString(672444)))
                    SlipMemberKeys(0) = CStr(StringTable.StringTable.GetResourceString(672458) & dr(StringTable.StringTable.GetResourceString(672476)))

                    SlipStartAddresses(0) = CStr(dr(StringTable.StringTable.GetResourceString(672486)))
                    SlipStartDetails(0) = CStr(dr(StringTable.StringTable.GetResourceString(672500)))
                    SlipStartCodes(0) = CInt(Val(StringTable.StringTable.GetResourceString(672514) & dr(StringTable.StringTable.GetResourceString(672520))))

                    i_선불콜여부 = CInt(Val(StringTable.StringTable.GetResourceString(672540) & dr(StringTable.StringTable.GetResourceString(672546))))
                    SlipPrepaidFlags(0) = i_선불콜여부

                    SlipEndCodes(0) = CInt(Val(StringTable.StringTable.GetResourceString(672558) & dr(StringTable.StringTable.GetResourceString(672564))))
                    SlipEndSubCodes(0) = CInt(Val(StringTable.StringTable.GetResourceString(672578) & dr(StringTable.StringTable.GetResourceString(672584))))
                    SlipStartPositions(0) = CLng(Val(StringTable.StringTable.GetResourceString(672598) & dr(StringTable.StringTable.GetResourceString(672604))))
                    SlipEndPositions(0) = CLng(Val(StringTable.StringTable.GetResourceString(672616) & dr(StringTable.StringTable.GetResourceString(672622))))
                    _queryParams(0) = CLng(Val(StringTable.StringTable.GetResourceString(672642) & dr(StringTable.StringTable.GetResourceString(672648))))
                    SlipGisNumbers(0) = CLng(Val(StringTable.StringTable.GetResourceString(672662) & dr(StringTable.StringTable.GetResourceString(672668))))
                    l_GIS번호2 = CLng(Val(StringTable.StringTable.GetResourceString(672688) & dr(StringTable.StringTable.GetResourceString(672694))))

                    AppGlobals.GlobalState.CenterCode = CStr(dr(StringTable.StringTable.GetResourceString(672714)))
                    콜센타코드2 = CStr(dr(StringTable.StringTable.GetResourceString(672726)))

                    SlipRegionCodes(0) = CInt(Val(StringTable.StringTable.GetResourceString(672738) & dr(StringTable.StringTable.GetResourceString(672744))))
                    SlipDestinations(0) = CStr(dr(StringTable.StringTable.GetResourceString(672756)))
                    SlipDestinationDetails(0) = CStr(dr(StringTable.StringTable.GetResourceString(672772)))
                    SlipDistances(0) = CLng(dr(StringTable.StringTable.GetResourceString(672788)))
                    SlipCarNumbers(0) = CStr(dr(StringTable.StringTable.GetResourceString(672800)))
                    SlipCarKinds(0) = CInt(Val(StringTable.StringTable.GetResourceString(672816) & dr(StringTable.StringTable.GetResourceString(672822))))
                    SlipDriverNames(0) = CStr(dr(StringTable.StringTable.GetResourceString(672840)))
                    SlipDriverPhones(0) = CStr(dr(StringTable.StringTable.GetResourceString(672850)))
                    SlipMemos(0) = CStr(dr(StringTable.StringTable.GetResourceString(672866)))
                    SlipOptions(0) = CInt(Val(StringTable.StringTable.GetResourceString(672884) & dr(StringTable.StringTable.GetResourceString(672890))))

                    출발지상세 = CStr(dr(StringTable.StringTable.GetResourceString(672906)))
                    등록아이디 = CStr(dr(StringTable.StringTable.GetResourceString(672930)))
                    도착지상세 = CStr(dr(StringTable.StringTable.GetResourceString(672948)))

                    i_도착지_경유지여부 = CInt(Val(StringTable.StringTable.GetResourceString(672966) & dr(StringTable.StringTable.GetResourceString(672972))))
                    l_추가지급액 = CLng(Val(StringTable.StringTable.GetResourceString(672986) & dr(StringTable.StringTable.GetResourceString(672992))))
                    l_추가지급액_실결제금액 = 0

                Loop

                DataAccess2.ServerRegistry.Server01.CloseReader(Connect, dr)

            Catch ex As Exception

                DataAccess2.ServerRegistry.Server01.CloseReader(Connect, dr)

                App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(673008), StringTable.StringTable.GetResourceString(673024), AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(673074), 0,
                                           StringTable.StringTable.GetResourceString(673090))

                Exit Sub

            End Try

            AppGlobals.GlobalState.CustomerId = SlipCustomerIds(0)

            AppGlobals.GlobalState.SlipDate = OperatorId

            If OperatorId = "" Or AppGlobals.GlobalState.SlipDate = "" Then

                MsgBox(StringTable.StringTable.GetResourceString(673106), vbCritical)

                Exit Sub
            End If

            재등록상점_상태읽어오기_20220413()

            Dim l_선불콜요금 As Long = 0

            If AppSettings.Defaults.RetryCount = 1 Then

                If i_선불콜여부 = 1 Then

                    l_선불콜요금 = SlipCharges(0)

                Else

                    If AppGlobals.GlobalState.ExtraPayEnabled = 1 Then '일반상점 추가금사용하기 설정

                        AppGlobals.GlobalState.ExtraPayAmount = AppGlobals.GlobalState.ExtraPayLimit

                    Else

                        AppGlobals.GlobalState.ExtraPayAmount = 0

                    End If

                End If
            Else

                If i_선불콜여부 = 1 Then

                    l_선불콜요금 = SlipCharges(0)

                Else

                    If AppGlobals.GlobalState.ExtraPayEnabled = 1 Then '일반상점 추가금사용하기 설정

                        AppGlobals.GlobalState.ExtraPayAmount = AppGlobals.GlobalState.ExtraPayLimit

                    Else

                        AppGlobals.GlobalState.ExtraPayAmount = 0

                    End If

                End If

            End If

            Dim l_총결제금액 As Long = 0
            Dim 추가지급액메모 As String = ""
            Dim i_추가항목수 As Integer = 0
            Dim 콜제한정산메모 As String = ""

            If i_선불콜여부 = 1 And AppGlobals.GlobalState.ChargeType = 3 And AppGlobals.GlobalState.AdditionalCharge <> 0 Then

                l_총결제금액 = l_총결제금액 + AppGlobals.GlobalState.AdditionalCharge
                i_추가항목수 = i_추가항목수 + 1
                추가지급액메모 = 추가지급액메모 & StringTable.StringTable.GetResourceString(673186) & i_추가항목수 & StringTable.StringTable.GetResourceString(673196) & AppGlobals.GlobalState.AdditionalCharge & StringTable.StringTable.GetResourceString(673244) & i_추가항목수 & StringTable.StringTable.GetResourceString(673284)

            End If

            If AppGlobals.GlobalState.CallLimitMode = 4 Then
                If AppGlobals.GlobalState.CallLimitFrom = 0 Or AppGlobals.GlobalState.CallLimitAmount = 0 Or AppGlobals.GlobalState.CallLimitTo = 0 Then
                Else

                    '당일 콜수 검사하기
                    Call 당일_콜수_검사하기()

                    If MonthlyCallsBeforeToday + TodayCallCount + 1 >= AppGlobals.GlobalState.CallLimitFrom And MonthlyCallsBeforeToday + TodayCallCount + 1 <= AppGlobals.GlobalState.CallLimitTo Then

                        l_총결제금액 = l_총결제금액 + AppGlobals.GlobalState.CallLimitAmount
                        콜제한정산메모 = StringTable.StringTable.GetResourceString(673290) & AppGlobals.GlobalState.CallLimitFrom & StringTable.StringTable.GetResourceString(673300) & AppGlobals.GlobalState.CallLimitTo & StringTable.StringTable.GetResourceString(673306) & (MonthlyCallsBeforeToday + TodayCallCount + 1) & StringTable.StringTable.GetResourceString(673318)
                        i_추가항목수 = i_추가항목수 + 1
                        추가지급액메모 = 추가지급액메모 & StringTable.StringTable.GetResourceString(673336) & i_추가항목수 & StringTable.StringTable.GetResourceString(673346) & AppGlobals.GlobalState.CallLimitAmount & StringTable.StringTable.GetResourceString(673390) & 콜제한정산메모 & StringTable.StringTable.GetResourceString(673412) & i_추가항목수 & StringTable.StringTable.GetResourceString(673434)

                    End If

                End If
            End If

            PrepaidCallFlags(0) = CBool(i_선불콜여부)
            PrepaidCharges(0) = l_선불콜요금
            ExtraPayments(0) = l_추가지급액

            Dim strInsertSQL As String = ""

            Dim 회원키값 As String = SlipMemberKeys(0)
            Dim 참조키값 As String = SlipReferenceKeys(0)

            strInsertSQL += StringTable.StringTable.GetResourceString(673440)
            strInsertSQL += StringTable.StringTable.GetResourceString(673482)
            strInsertSQL += StringTable.StringTable.GetResourceString(673634)
            strInsertSQL += StringTable.StringTable.GetResourceString(673690)
            strInsertSQL += StringTable.StringTable.GetResourceString(673720)
            strInsertSQL += StringTable.StringTable.GetResourceString(673740)
            strInsertSQL += StringTable.StringTable.GetResourceString(673756)
            strInsertSQL += StringTable.StringTable.GetResourceString(673772)
            strInsertSQL += StringTable.StringTable.GetResourceString(673794)
            strInsertSQL += StringTable.StringTable.GetResourceString(673812)
            strInsertSQL += StringTable.StringTable.GetResourceString(673838)
            strInsertSQL += StringTable.StringTable.GetResourceString(673918)
            strInsertSQL += StringTable.StringTable.GetResourceString(673936)
            strInsertSQL += StringTable.StringTable.GetResourceString(673954)
            strInsertSQL += StringTable.StringTable.GetResourceString(673972)
            strInsertSQL += StringTable.StringTable.GetResourceString(674014)
            strInsertSQL += StringTable.StringTable.GetResourceString(674054)
            strInsertSQL += StringTable.StringTable.GetResourceString(674082)
            strInsertSQL += StringTable.StringTable.GetResourceString(674140)
            strInsertSQL += StringTable.StringTable.GetResourceString(674166)
            strInsertSQL += StringTable.StringTable.GetResourceString(674222)
            strInsertSQL += StringTable.StringTable.GetResourceString(674248)
            strInsertSQL += StringTable.StringTable.GetResourceString(674272)
            strInsertSQL += StringTable.StringTable.GetResourceString(674298)
            strInsertSQL += StringTable.StringTable.GetResourceString(674324)
            strInsertSQL += StringTable.StringTable.GetResourceString(674350)
            strInsertSQL += StringTable.StringTable.GetResourceString(674376) & OperatorId & StringTable.StringTable.GetResourceString(674382)
            strInsertSQL += StringTable.StringTable.GetResourceString(674390) & SlipCustomerIds(0) & StringTable.StringTable.GetResourceString(674396)
            strInsertSQL += SlipCharges(0) & StringTable.StringTable.GetResourceString(674404)
            strInsertSQL += StringTable.StringTable.GetResourceString(674410)
            strInsertSQL += StringTable.StringTable.GetResourceString(674422) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(674428)
            strInsertSQL += StringTable.StringTable.GetResourceString(674436) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(674442)
            strInsertSQL += StringTable.StringTable.GetResourceString(674450) & AppGlobals.GlobalState.ShopCode & StringTable.StringTable.GetResourceString(674456)
            strInsertSQL += StringTable.StringTable.GetResourceString(674464) & AppGlobals.GlobalState.ShopName & StringTable.StringTable.GetResourceString(674470)
            strInsertSQL += StringTable.StringTable.GetResourceString(674478) & 그룹차량 & StringTable.StringTable.GetResourceString(674484)
            strInsertSQL += StringTable.StringTable.GetResourceString(674496) & 사업자번호 & StringTable.StringTable.GetResourceString(674502)
            strInsertSQL += StringTable.StringTable.GetResourceString(674514) & 가맹점번호 & StringTable.StringTable.GetResourceString(674520)
            strInsertSQL += StringTable.StringTable.GetResourceString(674530) & SlipNumbers(0) & StringTable.StringTable.GetResourceString(674536)
            strInsertSQL += StringTable.StringTable.GetResourceString(674546) & SlipMemberKeys(0) & StringTable.StringTable.GetResourceString(674552)
            strInsertSQL += StringTable.StringTable.GetResourceString(674562) & Replace(SlipStartAddresses(0), "'", "''") & StringTable.StringTable.GetResourceString(674568)
            strInsertSQL += StringTable.StringTable.GetResourceString(674576) & Replace(SlipStartDetails(0), "'", "''") & StringTable.StringTable.GetResourceString(674582)
            strInsertSQL += StringTable.StringTable.GetResourceString(674592) & SlipStartCodes(0) & StringTable.StringTable.GetResourceString(674598)
            strInsertSQL += StringTable.StringTable.GetResourceString(674608) & SlipPrepaidFlags(0) & StringTable.StringTable.GetResourceString(674614)
            strInsertSQL += StringTable.StringTable.GetResourceString(674624) & SlipEndCodes(0) & StringTable.StringTable.GetResourceString(674630)
            strInsertSQL += StringTable.StringTable.GetResourceString(674642) & SlipEndSubCodes(0) & StringTable.StringTable.GetResourceString(674648)
            strInsertSQL += StringTable.StringTable.GetResourceString(674660) & AppGlobals.GlobalState.ShopArea & StringTable.StringTable.GetResourceString(674666)
            strInsertSQL += StringTable.StringTable.GetResourceString(674678) & AppGlobals.GlobalState.ShopPhone & StringTable.StringTable.GetResourceString(674684)
            strInsertSQL += StringTable.StringTable.GetResourceString(674694)
            strInsertSQL += StringTable.StringTable.GetResourceString(674726) & SlipStartPositions(0) & StringTable.StringTable.GetResourceString(674732)
            strInsertSQL += StringTable.StringTable.GetResourceString(674744) & SlipEndPositions(0) & StringTable.StringTable.GetResourceString(674752)

            Dim 콜센타전표건수 As Integer = 0
            Dim strCountSQL As String = ""

            strCountSQL = StringTable.StringTable.GetResourceString(674762)
            strCountSQL += StringTable.StringTable.GetResourceString(674850)
            strCountSQL += StringTable.StringTable.GetResourceString(674922) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(674954) & AppGlobals.GlobalState.CenterCode & StringTable.StringTable.GetResourceString(674986)

            콜센타전표건수 = CInt(Val(StringTable.StringTable.GetResourceString(675024) & DataAccess2.ServerRegistry.Server01.GetOneValue(strCountSQL)))

            strInsertSQL += StringTable.StringTable.GetResourceString(675030) & 콜센타전표건수 & StringTable.StringTable.GetResourceString(675038)
            strInsertSQL += StringTable.StringTable.GetResourceString(675046) & SlipGisNumbers(0) & StringTable.StringTable.GetResourceString(675054)
            strInsertSQL += StringTable.StringTable.GetResourceString(675062) & l_GIS번호2 & StringTable.StringTable.GetResourceString(675070)
            strInsertSQL += StringTable.StringTable.GetResourceString(675078) & 0 & StringTable.StringTable.GetResourceString(675086)
            strInsertSQL += StringTable.StringTable.GetResourceString(675094) & AppGlobals.GlobalState.CenterCode & StringTable.StringTable.GetResourceString(675102)
            strInsertSQL += StringTable.StringTable.GetResourceString(675110) & 콜센타코드2 & StringTable.StringTable.GetResourceString(675118)
            strInsertSQL += StringTable.StringTable.GetResourceString(675126) & SlipRegionCodes(0) & StringTable.StringTable.GetResourceString(675134)
            strInsertSQL += StringTable.StringTable.GetResourceString(675142) & Replace(SlipDestinations(0), "'", "''") & StringTable.StringTable.GetResourceString(675150)
            strInsertSQL += StringTable.StringTable.GetResourceString(675158) & Replace(SlipDestinationDetails(0), "'", "''") & StringTable.StringTable.GetResourceString(675166)
            strInsertSQL += StringTable.StringTable.GetResourceString(675174) & SlipDistances(0) & StringTable.StringTable.GetResourceString(675182)
            strInsertSQL += StringTable.StringTable.GetResourceString(675190) & Replace(SlipCarNumbers(0), "'", "''") & StringTable.StringTable.GetResourceString(675198)
            strInsertSQL += StringTable.StringTable.GetResourceString(675206) & SlipCarKinds(0) & StringTable.StringTable.GetResourceString(675214)
            strInsertSQL += StringTable.StringTable.GetResourceString(675222) & Replace(SlipDriverNames(0), "'", "''") & StringTable.StringTable.GetResourceString(675230)
            strInsertSQL += StringTable.StringTable.GetResourceString(675238) & Replace(SlipDriverPhones(0), "'", "''") & StringTable.StringTable.GetResourceString(675246)
            strInsertSQL += StringTable.StringTable.GetResourceString(675254) & Replace(SlipMemos(0), "'", "''") & StringTable.StringTable.GetResourceString(675262)
            strInsertSQL += StringTable.StringTable.GetResourceString(675270) & SlipOptions(0) & StringTable.StringTable.GetResourceString(675278)
            strInsertSQL += StringTable.StringTable.GetResourceString(675286)
            strInsertSQL += StringTable.StringTable.GetResourceString(675310)
            strInsertSQL += StringTable.StringTable.GetResourceString(675322)
            strInsertSQL += StringTable.StringTable.GetResourceString(675344)
            strInsertSQL += StringTable.StringTable.GetResourceString(675358) & l_추가지급액 & StringTable.StringTable.GetResourceString(675366)
            strInsertSQL += StringTable.StringTable.GetResourceString(675374)
            strInsertSQL += StringTable.StringTable.GetResourceString(675386)

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(strInsertSQL) = -1 Then
                MsgBox(StringTable.StringTable.GetResourceString(675392), vbCritical)
                Exit Sub
            End If

            DataAccess2.ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(675454))

            ItemNotification.ItemNotifier.PendingOverride = _queryParams(0)

            Dim pmtDT As String
            pmtDT = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2
            Call ItemNotification.ItemNotifier.NotifyItems(pmtDT)

            Dim 추가요금차감 As Long = 0

            Dim strDesc As String

            If i_선불콜여부 = 1 Then '선불콜

                Call App.DataAccess.ReportBuilder.SendStatusMessage(SlipCharges(0), 추가요금차감)

                If l_추가지급액 > 0 Then

                    strDesc = StringTable.StringTable.GetResourceString(675616) & AppGlobals.GlobalState.CustomerId

                    Call App.DataAccess.ReportBuilder.SaveRecord(l_추가지급액, StringTable.StringTable.GetResourceString(675630), 0, strDesc _
                                         , OperatorId, AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(675636))

                End If

            Else '일반콜

                Call App.DataAccess.ReportBuilder.SendStatusMessage(SlipCharges(0), 추가요금차감)

                If l_추가지급액 > 0 Then

                    strDesc = StringTable.StringTable.GetResourceString(675644) & AppGlobals.GlobalState.CustomerId

                    Call App.DataAccess.ReportBuilder.SaveRecord(l_추가지급액, StringTable.StringTable.GetResourceString(675658), 0, strDesc _
                                         , OperatorId, AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(675664))

                End If

            End If

            AppGlobals.GlobalState.originalSlipNo = AppGlobals.GlobalState.DatabaseName

            Call 선불콜당차감출금하기_20220413_재등록용(i_선불콜여부)

            If AppGlobals.GlobalState.CallLimitMode = 4 Then
                Call 상점_콜제한설정4일경우_초과콜금액정산하기_20220413_재등록(1)
            End If

            If AppGlobals.GlobalState.CallLimitMode = 4 Then
                If AppGlobals.GlobalState.CallLimitFrom = 0 Or AppGlobals.GlobalState.CallLimitAmount = 0 Or AppGlobals.GlobalState.CallLimitTo = 0 Then
                Else

                    If MonthlyCallsBeforeToday + TodayCallCount >= AppGlobals.GlobalState.CallLimitFrom + 0 And MonthlyCallsBeforeToday + TodayCallCount <= AppGlobals.GlobalState.CallLimitTo + 0 Then

                        '콜제한설정 금액 입금 데이터 등록하기
                        Call App.DataAccess.ReportBuilder.SaveRecord(AppGlobals.GlobalState.CallLimitAmount, StringTable.StringTable.GetResourceString(675672), 0, 콜제한정산메모, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(675678))

                    End If

                End If
            End If

            Application.DoEvents()

        End Sub

    End Class
End Namespace
