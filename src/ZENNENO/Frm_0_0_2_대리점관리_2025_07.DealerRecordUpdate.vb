Imports App.Configuration
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Public Function 대리점내용변경() As Boolean
        Dim nResult As Integer = 0
        Dim strInsertQuery As String
        Dim strCode As String
        Dim i As Integer
        Dim oTrans As Boolean
        GlobalState.SqlQuery = ""
        Dim strUpdateQuery As String = StringTable.StringTable.GetResourceString(296380)

        i = 0

        Do
            If ButtonTexts(i) <> _columnKeys(i) Then
                RecordLoader.InsertLogEntryWithPrefix(
                    _columnNames(i),
                    _columnKeys(i),
                    ButtonTexts(i),
                    StringTable.StringTable.GetResourceString(296422),
                    BaseAmount,
                    StringTable.StringTable.GetResourceString(296436),
                    "")

                If nResult > 0 Then
                    If i = 13 Then
                        strUpdateQuery += StringTable.StringTable.GetResourceString(296452) & _columnNames(i) & StringTable.StringTable.GetResourceString(296462) & Trim(ButtonTexts(i)).Replace("'", "''") & StringTable.StringTable.GetResourceString(296472) & ButtonTexts(13).Trim.Replace("'", "''") & StringTable.StringTable.GetResourceString(296498)
                    Else
                        strUpdateQuery += StringTable.StringTable.GetResourceString(296506) & _columnNames(i) & StringTable.StringTable.GetResourceString(296516) & Trim(ButtonTexts(i)).Replace("'", "''") & StringTable.StringTable.GetResourceString(296526)
                    End If
                Else
                    If i = 13 Then
                        strUpdateQuery += _columnNames(i) & StringTable.StringTable.GetResourceString(296534) & Trim(ButtonTexts(i)).Replace("'", "''") & StringTable.StringTable.GetResourceString(296544) & ButtonTexts(13).Trim.Replace("'", "''") & StringTable.StringTable.GetResourceString(296578)
                    Else
                        strUpdateQuery += _columnNames(i) & StringTable.StringTable.GetResourceString(296586) & Trim(ButtonTexts(i)).Replace("'", "''") & StringTable.StringTable.GetResourceString(296596)
                    End If
                End If

                nResult = nResult + 1
            End If

            i = i + 1
        Loop While i <= ColumnCount


        If nResult > 0 Then
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(296604) & Level & StringTable.StringTable.GetResourceString(296632)
        Else
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(296640) & Level & StringTable.StringTable.GetResourceString(296666)
        End If


        If LevelCode = Level Then

        Else
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(296674),
                LevelCode,
                Level,
                StringTable.StringTable.GetResourceString(296694),
                BaseAmount,
                StringTable.StringTable.GetResourceString(296714),
                "")

        End If

        If GetAutoRenewCheckBox().Checked = True Then
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(296734)
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(296776) & GetNoteBox().Text.Trim.Replace("'", "''") & StringTable.StringTable.GetResourceString(296804)
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(296812)
        Else
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(296852)
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(296894) & GetNoteBox().Text.Trim.Replace("'", "''") & StringTable.StringTable.GetResourceString(296922)
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(296930)
        End If

        strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(296970) & GlobalState.BranchOfficeId & StringTable.StringTable.GetResourceString(297000)
        strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297008) & GlobalState.StoreCode & StringTable.StringTable.GetResourceString(297038)
        strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297046) & DiscountInput().TextNoComma & StringTable.StringTable.GetResourceString(297078)
        strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297086) & Grade & StringTable.StringTable.GetResourceString(297120)
        strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297130) & CreditLimit2 & StringTable.StringTable.GetResourceString(297164)

        If PreviousCommissionRate <> CommissionRate Then
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297174) & CommissionRate & StringTable.StringTable.GetResourceString(297202)
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(297212),
                PreviousCommissionRate,
                CommissionRate,
                StringTable.StringTable.GetResourceString(297228),
                BaseAmount,
                StringTable.StringTable.GetResourceString(297248),
                "")
            PreviousCommissionRate = CommissionRate
        End If

        If PreviousBranch <> Branch Then
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297266) & Branch & StringTable.StringTable.GetResourceString(297296)
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(297306),
                PreviousBranch,
                Branch,
                StringTable.StringTable.GetResourceString(297328),
                BaseAmount,
                StringTable.StringTable.GetResourceString(297354),
                "")
            PreviousBranch = Branch
        End If

        If DealerCode <> PreviousDealerCode Then
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297374) & DealerCode & StringTable.StringTable.GetResourceString(297402)
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(297412),
                PreviousDealerCode,
                DealerCode,
                StringTable.StringTable.GetResourceString(297432),
                BaseAmount,
                StringTable.StringTable.GetResourceString(297452),
                "")
            PreviousDealerCode = DealerCode
        End If

        If AltChoicePanelState <> PreviousMenuOption Then
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297472) & AltChoicePanelState & StringTable.StringTable.GetResourceString(297508)
        End If

        If DepositAmount <> PreviousDepositAmount Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(297518),
                PreviousDepositAmount,
                DepositAmount,
                StringTable.StringTable.GetResourceString(297544),
                BaseAmount,
                StringTable.StringTable.GetResourceString(297578),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297612) & DepositAmount & StringTable.StringTable.GetResourceString(297660)
        End If

        If AltPhoneNumber <> PreviousLimitAmount Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(297670),
                PreviousLimitAmount,
                AltPhoneNumber,
                StringTable.StringTable.GetResourceString(297694),
                BaseAmount,
                StringTable.StringTable.GetResourceString(297724),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297748) & AltPhoneNumber & StringTable.StringTable.GetResourceString(297786)
        End If

        If Quota <> PreviousTierLevel Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(297796),
                PreviousTierLevel,
                Quota,
                StringTable.StringTable.GetResourceString(297822),
                BaseAmount,
                StringTable.StringTable.GetResourceString(297848),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297874) & Quota & StringTable.StringTable.GetResourceString(297914)
        End If

        If ClassCode2 <> PreviousClassCode2 Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(297924),
                PreviousClassCode2,
                ClassCode2,
                StringTable.StringTable.GetResourceString(297948),
                BaseAmount,
                StringTable.StringTable.GetResourceString(297972),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(297996) & ClassCode2 & StringTable.StringTable.GetResourceString(298034)
        End If

        If Category <> PreviousRateOption Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(298044),
                PreviousRateOption,
                Category,
                StringTable.StringTable.GetResourceString(298064),
                BaseAmount,
                StringTable.StringTable.GetResourceString(298084),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(298104) & Category & StringTable.StringTable.GetResourceString(298138)
        End If

        If ProfitRate <> PreviousProfitRate Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(298148),
                PreviousProfitRate,
                ProfitRate,
                StringTable.StringTable.GetResourceString(298176),
                BaseAmount,
                StringTable.StringTable.GetResourceString(298204),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(298232) & ProfitRate & StringTable.StringTable.GetResourceString(298274)
        End If

        If GlobalState.pastCallsFirst <> _alertLevel Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(298284),
                _alertLevel,
                GlobalState.pastCallsFirst,
                StringTable.StringTable.GetResourceString(298320),
                BaseAmount,
                StringTable.StringTable.GetResourceString(298342),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(298364) & GlobalState.pastCallsFirst & StringTable.StringTable.GetResourceString(298400)
        End If

        If GlobalState.remainingTimeSort <> PreviousRemainingTimeSort Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(298410),
                PreviousRemainingTimeSort,
                GlobalState.remainingTimeSort,
                StringTable.StringTable.GetResourceString(298448),
                BaseAmount,
                StringTable.StringTable.GetResourceString(298478),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(298508) & GlobalState.remainingTimeSort & StringTable.StringTable.GetResourceString(298544)
        End If

        If _cacheSize <> EighthToggleState Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(298554),
                _cacheSize,
                EighthToggleState,
                StringTable.StringTable.GetResourceString(298586),
                BaseAmount,
                StringTable.StringTable.GetResourceString(298610),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(298634) & EighthToggleState & StringTable.StringTable.GetResourceString(298670)
        End If

        If Channel <> _progressValue Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(298680),
                _progressValue,
                Channel,
                StringTable.StringTable.GetResourceString(298712),
                BaseAmount,
                StringTable.StringTable.GetResourceString(298742),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(298772) & Channel & StringTable.StringTable.GetResourceString(298814)
        End If

        If Area <> _centerFeeLimit Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(298824),
                _centerFeeLimit,
                Area,
                StringTable.StringTable.GetResourceString(298842),
                BaseAmount,
                StringTable.StringTable.GetResourceString(298860),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(298878) & Area & StringTable.StringTable.GetResourceString(298910)
        End If

        If EleventhToggleState <> _checkedCount Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(298920),
                _checkedCount,
                EleventhToggleState,
                _dealerKey,
                BaseAmount,
                StringTable.StringTable.GetResourceString(298938),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(298960) & EleventhToggleState & StringTable.StringTable.GetResourceString(298992)
        End If

        If MaxLength <> _gridSelectedColumn Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(299002),
                _gridSelectedColumn,
                MaxLength,
                StringTable.StringTable.GetResourceString(299020),
                BaseAmount,
                StringTable.StringTable.GetResourceString(299038),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(299056) & MaxLength & StringTable.StringTable.GetResourceString(299084)
        End If

        If ListLimit <> _gridPageSize Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(299094),
                _gridPageSize,
                ListLimit,
                StringTable.StringTable.GetResourceString(299112),
                BaseAmount,
                StringTable.StringTable.GetResourceString(299130),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(299148) & ListLimit & StringTable.StringTable.GetResourceString(299176)
        End If

        If PreviousCardFeeRate <> BranchCode Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(299186),
                PreviousCardFeeRate,
                BranchCode,
                StringTable.StringTable.GetResourceString(299206),
                0,
                StringTable.StringTable.GetResourceString(299218),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(299238) & BranchCode & StringTable.StringTable.GetResourceString(299274)
        End If

        If PreviousCashFeeRate <> AreaCode Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(299284),
                PreviousCashFeeRate,
                AreaCode,
                StringTable.StringTable.GetResourceString(299306),
                0,
                StringTable.StringTable.GetResourceString(299320),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(299342) & AreaCode & StringTable.StringTable.GetResourceString(299380)
        End If

        If PreviousTransferFee <> CountryCode Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(299388),
                PreviousTransferFee,
                CountryCode,
                StringTable.StringTable.GetResourceString(299412),
                0,
                StringTable.StringTable.GetResourceString(299428),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(299452) & CountryCode & StringTable.StringTable.GetResourceString(299496)
        End If

        If RegionCode <> PreviousSurcharge Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(299504),
                PreviousSurcharge,
                RegionCode,
                StringTable.StringTable.GetResourceString(299530),
                0,
                StringTable.StringTable.GetResourceString(299548),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(299574) & RegionCode & StringTable.StringTable.GetResourceString(299620)
        End If

        If Discount <> PreviousDiscount Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(299630),
                PreviousDiscount,
                Discount,
                StringTable.StringTable.GetResourceString(299660),
                0,
                StringTable.StringTable.GetResourceString(299690),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(299720) & Discount & StringTable.StringTable.GetResourceString(299770)
        End If

        If Bonus <> PreviousBonus Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(299778),
                PreviousBonus,
                Bonus,
                StringTable.StringTable.GetResourceString(299812),
                0,
                StringTable.StringTable.GetResourceString(299846),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(299880) & Bonus & StringTable.StringTable.GetResourceString(299926)
        End If

        If FourthButtonState <> PreviousFourthButtonState Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(299934),
                PreviousFourthButtonState,
                FourthButtonState,
                StringTable.StringTable.GetResourceString(299958),
                0,
                StringTable.StringTable.GetResourceString(299982),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(300006) & FourthButtonState & StringTable.StringTable.GetResourceString(300046)
        End If

        If DefaultButtonKind <> PreviousSixthButtonState Then
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(300054),
                PreviousSixthButtonState,
                DefaultButtonKind,
                StringTable.StringTable.GetResourceString(300072),
                0,
                StringTable.StringTable.GetResourceString(300090),
                "")
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(300108) & DefaultButtonKind & StringTable.StringTable.GetResourceString(300142)
        End If

        If ButtonMode <> PreviousButtonMode Then
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(300150) & ButtonMode & StringTable.StringTable.GetResourceString(300180)
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(300188),
                PreviousButtonMode,
                ButtonMode,
                StringTable.StringTable.GetResourceString(300204),
                0,
                StringTable.StringTable.GetResourceString(300220),
                "")
        End If

        If ActiveFlag <> LastActiveFlag Then
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(300236) & ActiveFlag & StringTable.StringTable.GetResourceString(300270)
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(300278),
                LastActiveFlag,
                ActiveFlag,
                StringTable.StringTable.GetResourceString(300298),
                0,
                StringTable.StringTable.GetResourceString(300318),
                "")
        End If

        If ContactName <> PreviousContactName Then
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(300338) & ContactName.Replace("'", "''") & StringTable.StringTable.GetResourceString(300366)
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(300374),
                PreviousContactName,
                ContactName,
                StringTable.StringTable.GetResourceString(300388),
                0,
                StringTable.StringTable.GetResourceString(300402),
                "")
        End If

        AmountLimit = CInt(Fix(GetAmountInput().TextNoComma))
        If AmountLimit <> PreviousFifthButtonState Then
            strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(300416) & AmountLimit & StringTable.StringTable.GetResourceString(300446)
            RecordLoader.InsertLogEntryWithPrefix(
                StringTable.StringTable.GetResourceString(300454),
                PreviousFifthButtonState,
                AmountLimit,
                StringTable.StringTable.GetResourceString(300470),
                0,
                StringTable.StringTable.GetResourceString(300486),
                "")
        End If

        Dim norderCodeValue As Integer
        Vna_사용종류_구분(norderCodeValue)

        strUpdateQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(300502) & CStr(norderCodeValue) & StringTable.StringTable.GetResourceString(300532)

        GlobalState.SqlQuery = strUpdateQuery & StringTable.StringTable.GetResourceString(300542) & BaseAmount

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlQuery) <> -1 Then
            If _columnKeys(13) <> ButtonTexts(13) Then '진행사항을 update
                Dim strTempCode As String
                Dim strOldCode As String
                Dim strNewCode As String
                strTempCode = ButtonTexts(1)
                strOldCode = ButtonTexts(12)
                strNewCode = ButtonTexts(13)
                RecordLoader.SaveRecord(StringTable.StringTable.GetResourceString(300572), strTempCode, strTempCode, strOldCode, strNewCode)
            End If

            oTrans = True

            For nResult = 0 To 5
                If MqttService.Connect() = True Then Exit For

                Threading.Thread.Sleep(1000)
            Next

            strInsertQuery = StringTable.StringTable.GetResourceString(300582) & BaseAmount
            strCode = ""
            Dim StrDatetime As String

            StrDatetime = ServerRegistry.Server01.GetSqlDateTime()

            If _columnKeys(13) <> ButtonTexts(13) Then '진행사항을 update
                strCode = StringTable.StringTable.GetResourceString(300604) & BaseAmount & StringTable.StringTable.GetResourceString(300618) & StrDatetime
                MqttService.Publish(strInsertQuery, strCode)
            End If

            strCode = StringTable.StringTable.GetResourceString(300630) & BaseAmount & StringTable.StringTable.GetResourceString(300650) & StrDatetime
            MqttService.Publish(strInsertQuery, strCode)

            MqttService.Publish(strInsertQuery, strCode)
            strCode = StringTable.StringTable.GetResourceString(300662) & BaseAmount
            MqttService.Publish(strInsertQuery, strCode)

        Else
            MsgBox(StringTable.StringTable.GetResourceString(300674), vbCritical)
            대리점내용변경 = False
            Exit Function
        End If

        '바로 아래 함수가 총판지사 정보를 연결 , 취소 시킨다.

        총판지사_등록테이블_저장_20210906()

        If SecondButtonState <> _cutoffDayLast Then
            추가기능_설정하기(StringTable.StringTable.GetResourceString(300714))
        End If

        If FirstButtonState <> _cutoffDayTwo Then
            추가기능_설정하기(StringTable.StringTable.GetResourceString(300738))
        End If

        If OnlineContractId > 0 Then

            GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(300760)
            Dim temp_pointer As Integer = 0
            If GetVisibleCheckBox().Checked = True Then
                temp_pointer = 1
            Else
                temp_pointer = 0
            End If
            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(300824) & temp_pointer & StringTable.StringTable.GetResourceString(300860)

            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(300874) & get_TextBox14().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(300924)
            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(300938) & get_TextBox15().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(300992)
            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(301006) & get_TextBox13().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(301058)
            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(301074) & GetNumberInput3().TextNoComma & StringTable.StringTable.GetResourceString(301112)
            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(301124) & OnlineContractId & StringTable.StringTable.GetResourceString(301162)


            If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlQuery) <> -1 Then

            Else
                MsgBox(StringTable.StringTable.GetResourceString(301170), vbCritical)
            End If
        End If

        대리점내용변경 = oTrans
    End Function

End Class
End Namespace
