Imports System.Data.SqlClient
Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits Form


    Sub 할증상태점검하기상점방식(ByVal S_현재시간 As String, ByVal I_금액계산 As Integer, ByRef PB_동읽기 As Boolean)
        Dim I_원금액 As Long
        '------------------변수
        Dim I_휴_할증금액변경 As Integer
        Dim I_휴_할증배달시간변경 As Integer
        Dim I_긴_할증금액변경 As Integer
        Dim I_전_할증금액변경 As Integer
        Dim I_전_할증배달시간변경 As Integer
        Dim L_전_할증금액변경 As Long
        Dim I_슈_할증금액변경 As Integer
        Dim I_슈_할증배달시간변경 As Long
        '----------------------------------

        I_전_할증금액변경 = 0
        I_전_할증배달시간변경 = 0
        I_슈_할증금액변경 = 0
        I_슈_할증배달시간변경 = 0
        I_긴_할증금액변경 = 0
        L_전_할증금액변경 = 0
        I_휴_할증금액변경 = 0
        I_휴_할증배달시간변경 = 0

        I_휴_할증금액변경 = AppSession.CommissionState.SettlementRound
        I_휴_할증배달시간변경 = AppSession.CommissionState.PeriodDays
        I_긴_할증금액변경 = AppSession.CommissionState.SalesVolume
        L_전_할증금액변경 = AppSession.CommissionState.SettlementLimit
        I_전_할증금액변경 = AppSession.CommissionState.RoundingMode
        I_전_할증배달시간변경 = AppSession.CommissionState.ExportCount
        I_슈_할증금액변경 = AppSession.CommissionState.AdjustmentCount
        I_슈_할증배달시간변경 = AppSession.CommissionState.SettlementLimit

        Dim I_시간할증변경 As Integer = AppSession.CommissionState.TierFlag
        AppSession.CommissionState.SettlementRound = 0
        AppSession.CommissionState.TierFlag = 0
        AppSession.CommissionState.SettlementLimit = 0

        I_원금액 = AppSession.CommissionState.SettlementLimit
        AppSession.CommissionState.SettlementLimit = 0
        If Me._currentRecord.Category = 1 Then
            '-- 적용함
            AppSession.CommissionState.SettlementRound = 1
            Select Case (DateTime.Now.DayOfWeek)
                Case DayOfWeek.Saturday '-- 토요일 경우
                    If DateTime.Now.Hour >= 7 Then '-- 토요일 7시 이후
                        AppSession.CommissionState.SettlementLimit = Me._currentRecord.BonusAmount
                    End If
                Case DayOfWeek.Sunday '-- 일요일 경우
                    AppSession.CommissionState.SettlementLimit = Me._currentRecord.BonusAmount '-- 일요일 하루종일 해당됨
                Case DayOfWeek.Monday '-- 월요일 경우
                    If DateTime.Now.Hour < 7 Then '-- 월요일 7시 이전까지는 할증있음
                        AppSession.CommissionState.SettlementLimit = Me._currentRecord.BonusAmount
                    Else
                        '-- 상태변경없음
                    End If
            End Select

        Else

        End If
        '-- 고정할증 처리
        If Me._currentRecord.Rank = 1 Then
            AppSession.CommissionState.SettlementRound = 1
            AppSession.CommissionState.SettlementLimit = AppSession.CommissionState.SettlementLimit + Me._currentRecord.BaseAmount
        End If
        If Me._currentRecord.TimeSurchargeFlag = 1 Then
            If Me._currentRecord.RegionCode < Me._currentRecord.CustomerName Then
                If S_현재시간 >= Me._currentRecord.CustomerName Or S_현재시간 < Me._currentRecord.RegionCode Then
                    AppSession.CommissionState.TierFlag = 1
                    AppSession.CommissionState.SettlementRound = 1
                    AppSession.CommissionState.SettlementLimit = AppSession.CommissionState.SettlementLimit + Me._currentRecord.Total
                End If
            Else
                If S_현재시간 >= Me._currentRecord.CustomerName And S_현재시간 < Me._currentRecord.RegionCode Then
                    AppSession.CommissionState.TierFlag = 1
                    AppSession.CommissionState.SettlementRound = 1
                    AppSession.CommissionState.SettlementLimit = AppSession.CommissionState.SettlementLimit + Me._currentRecord.Total
                Else
                    '-- 상태변경없음
                End If
            End If
        End If

        If AppSession.CommissionState.SettlementRound <> I_휴_할증금액변경 Or I_시간할증변경 <> AppSession.CommissionState.TierFlag Or L_전_할증금액변경 <> AppSession.CommissionState.SettlementLimit Then
            PB_동읽기 = True
        End If


    End Sub
    Sub 대리점상태읽기()
        Dim M_배차불가_온라인전용 As Boolean
        Dim I_목_금액계산 As Integer
        Dim B_배차불가_상태 As Boolean

        I_목_금액계산 = 0
        B_배차불가_상태 = Me._cardOptionEnabled

        AppSession.CommissionState.SettlementLimit = 0
        Dim Row업체정보_읽기(25) As String


        Select Case AppSession.CommissionState.ProcessMode
            Case 1, 3 '-- 20210906
                App.Configuration.RecordLoader.LoadRecord(Me._currentRecord, M_배차불가_온라인전용, AppGlobals.GlobalState.DatabaseName, _agencyCode)
            Case 0, 2
                App.Configuration.RecordLoader.ReadRecordFields(Row업체정보_읽기, M_배차불가_온라인전용)
            Case Else
                AppSession.CommissionState.LoadSettingsFromDatabase(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate)
        End Select
        Dim S_현재시간 As String
        If AppGlobals.GlobalState.DelayLevel = 0 And AppGlobals.GlobalState.ExtraDelayLevel = 0 Then
            _cardOptionEnabled = True
        ElseIf AppGlobals.GlobalState.DelayLevel > 0 Or AppGlobals.GlobalState.ExtraDelayLevel > 0 Then
            _cardOptionEnabled = False
        End If

        S_현재시간 = ""
        S_현재시간 = Format(Now, StringTable.StringTable.GetResourceString(1135698))
        Select Case AppSession.CommissionState.ProcessMode
            Case 0, 2
                Dim B_동설정불러와야함 As Boolean
                B_동설정불러와야함 = False
                AppSession.CommissionState.UpdateAccrualFlag(S_현재시간, 1, B_동설정불러와야함, _agentCodeMain, _agentCodeSub)
                If AppGlobals.GlobalState.SettingsChanged = True Or B_동설정불러와야함 = True Then
                    Call 가나다_주소즐겨찾기_읽어오기(_favoriteAddressId)
                End If
            Case 1, 3
                Dim B_동설정불러와야함 As Boolean
                B_동설정불러와야함 = False
                Call 할증상태점검하기상점방식(S_현재시간, 1, B_동설정불러와야함)
                If AppGlobals.GlobalState.SettingsChanged = True Or B_동설정불러와야함 = True Then
                    Call 가나다_주소즐겨찾기_읽어오기(_favoriteAddressId)
                End If
            Case Else
                Dim B_동설정불러와야함 As Boolean
                B_동설정불러와야함 = False
                AppSession.CommissionState.ComputeDailyPayout(B_동설정불러와야함, _agentCodeMain, _agentCodeSub)
                If AppGlobals.GlobalState.SettingsChanged = True Or B_동설정불러와야함 = True Then
                    Call 가나다_주소즐겨찾기_읽어오기(_favoriteAddressId)
                End If
        End Select
    End Sub

    Sub P업체현재상태및할증상태읽어오기()
        Dim dbk3_S1 As New Data.SqlClient.SqlConnection
        Dim I_운행여부 As Integer
        Dim A_코드정보_조회 As Data.SqlClient.SqlDataReader = Nothing
        Dim T_검색SQL As String

        On Error Resume Next
        AppGlobals.GlobalState.ShopState = 0
        AppGlobals.GlobalState.ShopSubState = 0
        AppGlobals.GlobalState.ShopOption = 0
        AppGlobals.GlobalState.ShopOption = 0
        AppGlobals.GlobalState.ShopFlag = 0
        AppGlobals.GlobalState.ShopGrade = 0
        AppGlobals.GlobalState.ShopBalance = 0
        AppGlobals.GlobalState.ShopMessage = ""

        T_검색SQL = ""
        T_검색SQL = StringTable.StringTable.GetResourceString(1135712)
        T_검색SQL = T_검색SQL & StringTable.StringTable.GetResourceString(1135804)
        T_검색SQL = T_검색SQL & StringTable.StringTable.GetResourceString(1135904)
        T_검색SQL = T_검색SQL & StringTable.StringTable.GetResourceString(1135954)
        T_검색SQL = T_검색SQL & StringTable.StringTable.GetResourceString(1136016)

        T_검색SQL = T_검색SQL & StringTable.StringTable.GetResourceString(1136090)
        T_검색SQL = T_검색SQL & StringTable.StringTable.GetResourceString(1136166)
        T_검색SQL = T_검색SQL & StringTable.StringTable.GetResourceString(1136200)
        T_검색SQL = T_검색SQL & StringTable.StringTable.GetResourceString(1136234)

        T_검색SQL = T_검색SQL & StringTable.StringTable.GetResourceString(1136280) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1136316) & _agencyCode & StringTable.StringTable.GetResourceString(1136344)

        DataAccess2.ServerRegistry.Database.GetReader(dbk3_S1, T_검색SQL, A_코드정보_조회)

        If A_코드정보_조회.Read Then
            I_운행여부 = Val(StringTable.StringTable.GetResourceString(1136350) & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136356)))
            AppGlobals.GlobalState.Longitude = "" & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136366))
            AppGlobals.GlobalState.Latitude = "" & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136378))
            _mapLatitude = AppGlobals.GlobalState.Latitude
            _mapLongitude = AppGlobals.GlobalState.Longitude
            AppGlobals.GlobalState.DeliveryRadius = Val(StringTable.StringTable.GetResourceString(1136390) & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136396)))
            AppGlobals.GlobalState.ShopAddress = "" & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136408))
            AppGlobals.GlobalState.ShopGrade = Val(StringTable.StringTable.GetResourceString(1136420) & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136426)))
            AppGlobals.GlobalState.ShopBalance = Val(StringTable.StringTable.GetResourceString(1136434) & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136440)))
            AppGlobals.GlobalState.ShopCodeText = Val(StringTable.StringTable.GetResourceString(1136452) & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136458)))
            AppGlobals.GlobalState.ShopName = "" & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136474))
            AppGlobals.GlobalState.BaseDelayLevel = Val(StringTable.StringTable.GetResourceString(1136482) & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136488)))
            AppGlobals.GlobalState.ExtraDelayLevel = Val(StringTable.StringTable.GetResourceString(1136500) & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136506)))
            AppSession.CommissionState.ProcessMode = Val(StringTable.StringTable.GetResourceString(1136522) & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136528)))
            _agentCodeMain = Val(StringTable.StringTable.GetResourceString(1136544) & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136550)))
            _agentCodeSub = Val(StringTable.StringTable.GetResourceString(1136570) & A_코드정보_조회.Item(StringTable.StringTable.GetResourceString(1136576)))

            If I_운행여부 = 1 Then
                AppGlobals.GlobalState.IsOffline = False
            Else
                AppGlobals.GlobalState.IsOffline = True
            End If

        End If
        DataAccess2.ServerRegistry.Database.CloseReader(dbk3_S1, A_코드정보_조회)
    End Sub
    Sub 동설정불러오기_설정화면초기화_대리점구역_우선요금제()
        '-- 대리점구역_우선요금제 선택사항 불러오기
        On Error Resume Next
        Dim SQL_통합동_검색 As String
        Dim S_업체동_모아서 As String
        Dim I_검색 As Integer
        Dim S_설정화면구성동_검색 As String

        SQL_통합동_검색 = StringTable.StringTable.GetResourceString(1136596) & StringTable.StringTable.GetResourceString(1136656) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1136690) & SelectedOrderNo
        SQL_통합동_검색 = SQL_통합동_검색 & StringTable.StringTable.GetResourceString(1136722)
        '-- 동리스트 불러오기
        If DataAccess2.ServerRegistry.Database.GetDatatable(SQL_통합동_검색, _agentAdapter, _agentTable) = False Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1136752))
            Exit Sub
        End If
        GetSummaryGrid().DataSource = _agentTable

        If GetSummaryGrid().RowCount > 0 Then
        Else
            Exit Sub
        End If
        AppGlobals.GlobalState.DongListLoaded = True

        Dim S_통합동_모아서 As String

        S_통합동_모아서 = ""
        S_업체동_모아서 = StringTable.StringTable.GetResourceString(1136780)
        GetDealerComboBox().Items.Clear()
        For I_검색 = 0 To GetSummaryGrid().RowCount - 1
            GetDealerComboBox().Items.Add(GetSummaryGrid().Rows(I_검색).Cells(4).Value.ToString.Trim)
            If I_검색 <> 0 Then
                S_통합동_모아서 = S_통합동_모아서 & StringTable.StringTable.GetResourceString(1136796)
                S_업체동_모아서 = S_업체동_모아서 & StringTable.StringTable.GetResourceString(1136802)
            End If
            S_통합동_모아서 = S_통합동_모아서 & GetSummaryGrid().Rows(I_검색).Cells(4).Value.ToString.Trim
            S_업체동_모아서 = S_업체동_모아서 & GetSummaryGrid().Rows(I_검색).Cells(4).Value.ToString.Trim & StringTable.StringTable.GetResourceString(1136824)
        Next
        AppGlobals.GlobalState.DongNames = S_통합동_모아서
        AppGlobals.GlobalState.DongListLoaded = True

        GetDealerComboBox().Visible = True

        S_설정화면구성동_검색 = ""
        배달가능동할증테이블_20220323_읽어오기(S_설정화면구성동_검색)  'S_설정화면구성동_검색에 팝업할 동명 담아짐
        If S_설정화면구성동_검색 <> "" Then
            AppGlobals.GlobalState.DongNames = S_설정화면구성동_검색
        End If
        GetMainTabControl().Visible = True
    End Sub
    Sub 배달가능동할증테이블_20220323_읽어오기(ByRef S해당지역동명_모아서 As String)
        Dim SQL_해당지역_동정보_검색 As String
        Dim j As Integer

        SQL_해당지역_동정보_검색 = ""
        SQL_해당지역_동정보_검색 = StringTable.StringTable.GetResourceString(1136832)
        SQL_해당지역_동정보_검색 = SQL_해당지역_동정보_검색 & StringTable.StringTable.GetResourceString(1136932) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1136966) & AppGlobals.GlobalState.SlipDate & StringTable.StringTable.GetResourceString(1136994)
        SQL_해당지역_동정보_검색 = SQL_해당지역_동정보_검색 & StringTable.StringTable.GetResourceString(1137002)

        If DataAccess2.ServerRegistry.Database.GetDatatable(SQL_해당지역_동정보_검색, _dongAdapter, _dongTable) = False Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1137066))
            Exit Sub
        Else
            GetDataGridView5().DataSource = _dongTable
            If GetDataGridView5().RowCount > 0 Then
            Else
                Exit Sub
            End If
        End If
        S해당지역동명_모아서 = ""
        For j = 0 To GetDataGridView5().RowCount - 1 '<--동명_모아서로 변환
            If j <> 0 Then
                S해당지역동명_모아서 = S해당지역동명_모아서 & StringTable.StringTable.GetResourceString(1137094)
            End If
            S해당지역동명_모아서 = S해당지역동명_모아서 & GetDataGridView5().Rows(j).Cells(0).Value.ToString.Trim
        Next
    End Sub
End Class
End Namespace
