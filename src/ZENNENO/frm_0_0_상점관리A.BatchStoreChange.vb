Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Private 스마트_부가세포함 As Single

    Public Sub 상점일괄변경_선택상점변경하기(ByVal S_상점명 As String, ByVal L_선택상점_REC As Long, ByVal S_변경항목 As String)

        Dim S_UPDATE항목_내역 As String = ""
        Dim S_구분자 As String = ""
        Dim S_마스터_상점KEY As String = StoreCode
        Dim S_UPDATE항목_누적 As String = ""
        Dim S_약칭 As String
        Dim S_매입처정보 As String
        Dim S_매입처정보_항목 As String
        Dim S_운임변경 As String
        Dim S_운임변경_0_없음_1_적용_2_무시 As String
        Dim S_운임구분 As String
        Dim S_운임 As String
        Dim S_무료운임변경 As Integer
        Dim S_무료운임 As Integer
        Dim S_무료운임_항목 As String
        Dim S_SMS종류 As String
        Dim S_매입처명_변경 As String
        Dim S_식단가d1조사 As String

        If GetVisibleCheckBox().Checked = True Then
            _branchNumber = 10
            _evidenceFlag = 0
        Else
            _branchNumber = 0
        End If

        If GetEnabledCheckBox2().Checked = True Then
            _branchNumber = 0
            _evidenceFlag = 1
        Else
            _evidenceFlag = 0
        End If

        Select Case GlobalState.Role
            Case 2, 3
                _contactPhone = GetThirdComboBox().Text
            Case Else
                _contactPhone = GetThirdComboBox().Text

        End Select

        If GetActionLabel2().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & "" & m_S_마스터_상점KEY & "=" & _branchNumber & ""
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & chrComma & m_S_상품구분명 & "=" & chr39 & _contactPhone & chr39
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & chrComma & m_S_승인여부 & "=" & _evidenceFlag & ""
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & "" & "@@@@" & m_S_상품구분명 & "=" & _branchNumber & _contactPhone & _evidenceFlag
        End If

        S_약칭 = GetShortNameBox().Text
        If GetFooterLabel2().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "약칭" & "=" & chr34 & S_약칭.Replace("""", """""") & chr34
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & "" & ", " & "약칭" & "=" & "" & S_약칭 & ""
        End If

        Dim Is_승인여부_통합 As Integer = 0
        If GetSecondComboBox().Text = "통합" Then Is_승인여부_통합 = 1 Else Is_승인여부_통합 = 0
        If GetReasonLabel().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & cma32 & m_S_승인여부통합값 & cma32 & "=" & "" & Is_승인여부_통합 & ""
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_S_승인여부통합값 & "=" & "" & Is_승인여부_통합 & ""
        End If

        S_매입처정보 = ""
        If GetShortNameBox().Text = m_S_마스터_상점KEY Then
            If GetStatusBox().Text = m_S_매입처연계_품명과_거래처 Then
                S_매입처정보 = "품명과_거래처"
            ElseIf GetStatusBox().Text = m_S_매입처연계_품명만 Then
                S_매입처정보 = "품명"
            ElseIf GetStatusBox().Text = m_S_매입처연계_거래처만 Then
                S_매입처정보 = "거래처"
            Else
                S_매입처정보 = "선택안함"
            End If
        Else
            If GetStatusBox().Text = m_S_매입처연계_품명과_거래처 Then
                S_매입처정보 = "품명과_거래처"
            ElseIf GetStatusBox().Text = m_S_매입처연계_품명만 Then
                S_매입처정보 = "품명"
            Else
                S_매입처정보 = "선택안함"
            End If
        End If

        S_매입처정보_항목 = ""
        S_매입처정보_항목 = GetDiscountInput().TextNoComma    '20231115
        If GetWarningLabel().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & m_S_마스터_상점KEY & "=" & chr34 & S_매입처정보 & chr34
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & chrComma & m_S_매입처명 & "=" & chr39 & S_매입처정보_항목 & chr39
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_S_매입처명 & "=" & "" & S_매입처정보 & S_매입처정보_항목
        End If

        S_운임변경 = ""
        S_운임구분 = ""
        S_운임 = ""

        S_운임변경_0_없음_1_적용_2_무시 = GetFilterBox().Text
        If S_운임변경_0_없음_1_적용_2_무시 = GlobalState.FreightUnchanged Then
            S_운임변경 = "" & m_S_운임변경구분_변경안함 & ""
        Else
            S_운임변경 = "" & m_S_운임변경구분_변경함 & ""
        End If

        S_운임구분 = GetSortBox().Text
        S_운임 = GetPriceInput().TextNoComma

        If GetCodeHintLabel().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then

            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & GlobalState.FreightChangeField & "=" & chr34 & S_운임변경 & chr34
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & chrComma & GlobalState.FreightTypeField & "=" & "" & S_운임구분 & ""
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & chrComma & GlobalState.FreightField & "=" & "" & S_운임 & ""
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & GlobalState.FreightChangeField & "=" & "" & S_운임변경 & S_운임구분 & S_운임

        End If
        S_무료운임변경 = 0
        S_무료운임 = 0
        S_무료운임_항목 = ""
        If GetTypeBox().Text = GlobalState.FreeFreightApplied Then
            S_무료운임변경 = 1
            S_무료운임_항목 = GetBarcodeBox3().Text
            If Not Integer.TryParse(GetQuantityInput2().TextNoComma, S_무료운임) Then S_무료운임 = 0
            If S_무료운임 < 0 Then S_무료운임 = 0
        Else
            S_무료운임변경 = 0
            S_무료운임_항목 = ""
            S_무료운임 = 0
        End If
        If GetTaxLabel2().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & GlobalState.FreeFreightChangeField & "=" & chr34 & S_무료운임변경 & chr34
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & chrComma & GlobalState.FreeFreightItemField & "=" & chr34 & S_무료운임_항목.Replace("""", """""") & chr34
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & chrComma & GlobalState.FreeFreightField & "=" & "" & S_무료운임 & ""
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & GlobalState.FreeFreightChangeField & "=" & "" & S_무료운임변경 & S_무료운임_항목 & S_무료운임

        End If

        If GetTaxableCheckBox().Checked = True Then
            AddVatFlag = 1
        Else
            AddVatFlag = 0
        End If

        If GetDeliveryTimeSettingCheckBox().Checked = True Then
            AddFeeFlag = 1
        Else
            AddFeeFlag = 0
        End If

        S_SMS종류 = ""
        If GetUnitBox().Text = m_S_SMS20자이내 Then
            S_SMS종류 = 0
        ElseIf GetUnitBox().Text = m_S_SMS80자이내 Then
            S_SMS종류 = 1
        Else
            S_SMS종류 = GetUnitBox().Text
        End If

        If GetUnitLabel().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & GlobalState.SmsTypeField & "=" & chr34 & S_SMS종류 & chr34
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & GlobalState.SmsTypeField & "=" & "" & S_SMS종류 & ""
        End If

        S_매입처명_변경 = ""
        If GetCategoryBox().Text = m_매입처명_변경 Then
            S_매입처명_변경 = m_매입처명_변경
        Else
            S_매입처명_변경 = m_매입처명_변경_안함
        End If
        If GetSupplierNameLabel().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & m_S_매입처명변경사용유무 & "=" & chr34 & S_매입처명_변경 & chr34
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_S_매입처명변경사용유무 & "=" & "" & S_매입처명_변경 & ""
        End If

        Dim S_자동승인_0_불가__1_가능 As String = ""
        If GetSupplierBox().Text.Trim = m_승인대기_사용불가 Then
            S_자동승인_0_불가__1_가능 = "0"
        Else
            S_자동승인_0_불가__1_가능 = "1"
        End If
        If GetCodeLabel2().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & cma32 & m_S_승인대기_자동승인_0_불가__1_가능 & cma32 & "=" & chr34 & S_자동승인_0_불가__1_가능 & chr34
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_S_승인대기_자동승인_0_불가__1_가능 & "=" & "" & S_자동승인_0_불가__1_가능 & ""
        End If


        Dim Is_전화번호_0_01012341234_1_010_1234_1234 As Integer = 0
        If GetTenthCheckBox().Checked = True Then
            Is_전화번호_0_01012341234_1_010_1234_1234 = 1
        Else
            Is_전화번호_0_01012341234_1_010_1234_1234 = 0
        End If
        If GetStockLabel4().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & cma32 & m_S_전화번호_0_01012341234_1_010_1234_1234 & cma32 & "=" & chr34 & Is_전화번호_0_01012341234_1_010_1234_1234 & chr34
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_S_전화번호_0_01012341234_1_010_1234_1234 & "=" & "" & Is_전화번호_0_01012341234_1_010_1234_1234 & ""
        End If


        Dim Is_수신번호_0_고정_1_사용자번호 As Integer = 0
        If GetNinthCheckBox().Checked = True Then
            Is_수신번호_0_고정_1_사용자번호 = 1
        Else
            Is_수신번호_0_고정_1_사용자번호 = 0
        End If
        If GetPriceLabel().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & cma32 & m_S_수신번호_0_고정_1_사용자번호 & cma32 & "=" & chr34 & Is_수신번호_0_고정_1_사용자번호 & chr34
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_S_수신번호_0_고정_1_사용자번호 & "=" & "" & Is_수신번호_0_고정_1_사용자번호 & ""
        End If

        Dim S_사은품_사용_아니오_같은등급_다른등급 As String = ""
        If GetThirdCheckBox().Checked = True Then
            S_사은품_사용_아니오_같은등급_다른등급 = "" & m_S_사은품_사용_아니오_같은등급_다른등급
        Else
            S_사은품_사용_아니오_같은등급_다른등급 = "" & m_제품_대행사무상공급_변경
        End If
        If GetNameLabel3().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & m_S_사은품_사용_아니오_같은등급_다른등급 & "=" & chr34 & S_사은품_사용_아니오_같은등급_다른등급 & chr34
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_S_사은품_사용_아니오_같은등급_다른등급 & "=" & "" & S_사은품_사용_아니오_같은등급_다른등급 & ""
        End If

        Dim Is_FAX사용유무_0_아니오_1_예 As String = ""
        If GetEighthCheckBox().Checked = True Then
            Is_FAX사용유무_0_아니오_1_예 = "" & m_S_FAX사용유무_0_아니오_1_예
        Else
            Is_FAX사용유무_0_아니오_1_예 = "" & m_FAX사용_아니오
        End If
        If GetFifteenthLabel().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & m_S_FAX사용유무_0_아니오_1_예 & "=" & chr34 & Is_FAX사용유무_0_아니오_1_예 & chr34
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_S_FAX사용유무_0_아니오_1_예 & "=" & "" & Is_FAX사용유무_0_아니오_1_예 & ""
        End If

        Dim Is_계정별추가설정_장바구니표시금액 As String = ""
        If GetSixthCheckBox().Checked = True Then
            Is_계정별추가설정_장바구니표시금액 = "" & m_S_계정별추가설정_장바구니표시금액
        Else
            Is_계정별추가설정_장바구니표시금액 = "" & m_S_계정별추가설정_장바구니표시금액_변경
        End If
        If GetThirteenthLabel().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & m_S_계정별추가설정_장바구니표시금액 & "=" & chr34 & Is_계정별추가설정_장바구니표시금액 & chr34
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_S_계정별추가설정_장바구니표시금액 & "=" & "" & Is_계정별추가설정_장바구니표시금액 & ""
        End If

        Dim Is_발주서인쇄메세지사용유무_0_아니오_1_예 As String = ""
        If GetFifthCheckBox().Checked = True Then
            Is_발주서인쇄메세지사용유무_0_아니오_1_예 = "" & m_발주서인쇄메세지사용유무_0_아니오_1_예
        Else
            Is_발주서인쇄메세지사용유무_0_아니오_1_예 = "" & m_발주서인쇄메세지사용유무_아니오
        End If
        If GetEleventhLabel().BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & m_발주서인쇄메세지사용유무_0_아니오_1_예 & "=" & chr34 & Is_발주서인쇄메세지사용유무_0_아니오_1_예 & chr34
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_발주서인쇄메세지사용유무_0_아니오_1_예 & "=" & "" & Is_발주서인쇄메세지사용유무_0_아니오_1_예 & ""
        End If
        S_식단가d1조사 = BatchDistanceFareOptionInput.TextNoComma
        Dim R_식단가d1조사_비율값 As Single = 0
        If Single.TryParse(S_식단가d1조사, R_식단가d1조사_비율값) = True Then
        Else
            R_식단가d1조사_비율값 = 1
        End If
        If DistanceFareOptionLabel.BackColor = Color.FromArgb(&HC0, &HFF, &HC0) Then
            S_UPDATE항목_내역 = S_UPDATE항목_내역 & S_구분자 & "" & m_S_식단가d1조사 & "=" & "" & R_식단가d1조사_비율값 & ""
            S_구분자 = ", "
            S_UPDATE항목_누적 = S_UPDATE항목_누적 & ", " & m_S_식단가d1조사 & "=" & "" & R_식단가d1조사_비율값 & ""
        End If

        If Not S_구분자 = "" Then
        Else
            Exit Sub
        End If


        Dim sSql As String


        sSql = ""
        sSql = "Update " & m_S_마스터_상점 & " Set "
        sSql = sSql & S_UPDATE항목_내역

        sSql = sSql & " Where [Rec] = " & L_선택상점_REC

        If S_UPDATE항목_누적.Trim <> "" Then S_UPDATE항목_누적 = S_상점명 & "," & S_UPDATE항목_누적

        If ServerRegistry.Database.ExecuteSQL(sSql) <> -1 Then
            '상점 - 부가세설정적용.
            해당상점_부가세차감_내용기록_A(S_마스터_상점KEY, S_상점명)

            Dim s_단계 As String
            Dim s_형태 As String
            Dim S_REAL As String
            s_단계 = m_S_마스터_상점
            s_형태 = S_상점명
            S_REAL = S_마스터_상점KEY

            Dim S_번호 As String = "" + m_일괄작업_일련번호_상점관리A
            RecordLoader.InsertLogEntryWithPrefix(s_단계, s_형태, S_REAL, m_Log_관리A_수정, L_선택상점_REC, S_번호, S_UPDATE항목_누적 & S_변경항목)

            RecordLoader.WriteLogEntry(S_마스터_상점KEY, S_UPDATE항목_누적 & S_변경항목, GlobalState.AccountNo)

            Dim sTableName As String = m_S_관리내용 & "" & GlobalState.AccountNo
            Dim S_ContentsA As String = ""
            Dim Sdate As String = Now()

            S_ContentsA = "" & GlobalState.AccountNo & "," & Sdate & ","

            MqttService.MqttPub(sTableName, S_ContentsA)

            ServerRegistry.Database.ExecuteSQL("Update " & m_S_일괄작업 & " Set " & m_S_종료시간 & " = " & Chr(34) & "" & "" & Chr(34) & ", " & m_S_진행단계 & " = " & Chr(34) & "완료" & Chr(34) & " Where " & " " & m_일괄작업_일련번호_상점관리A & " = " & Chr(34) & Chr(34))

        Else
            MsgBox(m_일괄작업_일련번호_상점관리A & "(" & GlobalState.BatchSerialNo & ")" & " 일련번호의 작업이 취소되었습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

    End Sub

End Class
End Namespace
