Imports System.Data.SqlClient
Imports ResourceText = StringTable.StringTable

Namespace ZENNENO
    Partial Public Class frm_41_퀵심부름_2023
        Inherits System.Windows.Forms.Form

        Public Sub QB_상점_고객내용변경()
            Dim Ls_SQL As String

            Ls_SQL = ""

            Ls_SQL = " UPDATE 퀵기본자료 SET "

            Ls_SQL = Ls_SQL & " 퀵상호 = '" & Replace(InputTextBox.Text, "'", "''") & "', "
            Ls_SQL = Ls_SQL & " 전화번호 = '" & Replace(get_ContactTextBox.Text, "'", "''") & "', "
            Ls_SQL = Ls_SQL & " 의뢰자상호 = '" & Replace(get_DetailTextBox.Text, "'", "''") & "', "
            Ls_SQL = Ls_SQL & " 의뢰자전화 = '" & Replace(get_QuantityTextBox.Text, "'", "''") & "', "
            Ls_SQL = Ls_SQL & " 도착지상호 = '" & Replace(DeliveryPhone, "'", "''") & "', "
            Ls_SQL = Ls_SQL & " 도착지전화 = '" & Replace(DeliveryName, "'", "''") & "', "
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1170500) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1170522)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1170534)
            Ls_SQL = Ls_SQL & " 대표주소팔이여부 = '" & Replace(get_NameTextBox.Text, "'", "''") & "' "

            Ls_SQL = Ls_SQL & " WHERE 레코드키 = " & SelectedCustomerId & " "

            심부름추가정보_변경하기(SelectedCustomerId)

            If DataAccess2.ServerRegistry.Database.ExecuteSQL(Ls_SQL) <> -1 Then
                FlagValue16 = False
                심부름_Q_고객DB읽어오기()

                get_SearchTextBox.Text = InputTextBox.Text
                QN_읽은고객자료에서_Q고객만_분류하기_20230607()

                MsgBox("기존 고객 자료를 변경했습니다!")
            Else
                MsgBox("자료를 변경할 수 없습니다!", MsgBoxStyle.Critical)
            End If
        End Sub

        Private Sub OnSearchKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            get_SearchTextBox.Text = InputTextBox.Text

            If e.KeyCode = Keys.ProcessKey Then Exit Sub

            If FlagValue19 Then
                _lastSearchText = get_SearchTextBox.Text
            Else
                _lastSearchText = GetSearchTextBox.Text
            End If

            If FlagValue19 Then
                If get_SearchTextBox.Text.Length > 1 Then
                    Call QN_읽은고객자료에서_Q고객만_분류하기_20230607()
                End If
            Else
                If GetSearchTextBox.Text.Length > 1 Then
                    Call Q_읽은고객자료에서_검색자료추출하기_콜0_퀵1_전체2_20230605()
                End If
            End If
        End Sub

        '입력취소 20180707
        Private Sub OnClearInputClick(ByVal sender As Object, ByVal e As System.EventArgs)
            Q_입력변수_초기화()
        End Sub

        Private Sub OnBlankEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

        End Sub

        Private Sub SyncAddressLabels(ByVal sender As System.Object, ByVal e As System.EventArgs)
            get_PickupInput.Text = get_NoteInput.Text
            GetCommentBox.Text = GetPhoneBox.Text
            get_AddressInput.Text = GetAddressBox.Text
            GetSearchBox.Text = GetNoteBox.Text

            DestinationLongitude2 = DestinationLatitude
            ContactPhone = DestinationLongitude
            If DestinationLongitude2 <> "" And ContactPhone <> "" Then

                Call Q_심부름_퀵_Q_도착지_지도표시_20230602(2)

            End If

        End Sub

        Private Sub OnExtraInfoChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            Call 심부름추가정보_변경하기(SelectedCustomerId)
        End Sub

        Public Sub 심부름추가정보_변경하기(L_REC As Long)
            Dim Ls_SQL As String, LS_SQL2 As String

            If Not L_REC = 0 Then

                LS_SQL2 = "UPDATE 심부름접수현황 SET "
                LS_SQL2 = LS_SQL2 & " 최종변경일 = GetDATE() "

                LS_SQL2 = LS_SQL2 & " WHERE 레코드키 = " & L_REC & " "

                If DataAccess2.ServerRegistry.Database.ExecuteSQL(LS_SQL2) <> -1 Then

                Else

                End If

            End If

            Ls_SQL = ""
            Ls_SQL = StringTable.StringTable.GetResourceString(1170844)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1170976)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1171008)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1171046) & Replace(GetInputTextBox01.Text, "'", "''") & StringTable.StringTable.GetResourceString(1171054)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1171064) & Replace(GetInputTextBox03.Text, "'", "''") & StringTable.StringTable.GetResourceString(1171072)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1171084) & Replace(SearchTextBox.Text, "'", "''") & StringTable.StringTable.GetResourceString(1171092)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1171104) & Replace(DetailBox.Text, "'", "''") & StringTable.StringTable.GetResourceString(1171112)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1171124) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1171132)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1171144) & L_REC & StringTable.StringTable.GetResourceString(1171152)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1171164) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1171172)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1171184)
            Ls_SQL = Ls_SQL & StringTable.StringTable.GetResourceString(1171214)

            If Not DataAccess2.ServerRegistry.Database.ExecuteSQL(Ls_SQL) <> -1 Then
                MsgBox("심부름 접수 중 퀵코드 조건에 대한 추가정보 업데이트 오류...", MsgBoxStyle.Critical)
                Exit Sub
            End If

        End Sub

        Private Sub OnClearInputChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Q_입력변수_초기화()
        End Sub

        Private Sub OnSaveRateClick(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim baseDistanceValue As Long = CLng(Val(QuantityInput.TextNoComma))
            Dim baseFareValue As Long = CLng(Val(CountInput2.TextNoComma))
            Dim reservedValue As Long
            Dim amountValue As Long = CLng(Val(AmountInput.TextNoComma))
            Dim weightValue As Long = CLng(Val(WeightInput.TextNoComma))

            BaseDistance = baseDistanceValue
            BaseFare = baseFareValue
            CountValue17 = amountValue
            CountValue18 = weightValue

            Dim existingOffice As String = ""
            Dim sql As String = ""

            sql = StringTable.StringTable.GetResourceString(1171266)
            sql = sql & StringTable.StringTable.GetResourceString(1171296)

            Dim officeText As String, logResult As String, mqttMessage As String, mqttTopic As String, serverTime As String

            sql = sql & StringTable.StringTable.GetResourceString(1171326) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1171362) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1171392)
            existingOffice = DataAccess2.ServerRegistry.Database.GetOneValue(sql)

            Dim logId As Long
            If existingOffice = AppGlobals.GlobalState.DatabaseName Then
                sql = StringTable.StringTable.GetResourceString(1171430)
                sql = sql & StringTable.StringTable.GetResourceString(1171472)
                sql = sql & StringTable.StringTable.GetResourceString(1171496) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1171532) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1171562)

                If DataAccess2.ServerRegistry.Database.ExecuteSQL(sql) <> -1 Then

                Else

                End If

                logResult = StringTable.StringTable.GetResourceString(1171570)
                Dim logTable As String = StringTable.StringTable.GetResourceString(1171592)
                Dim logAction As String = StringTable.StringTable.GetResourceString(1171610)
                Dim logKey As String = AppGlobals.GlobalState.DatabaseName
                Dim logMemo As String = StringTable.StringTable.GetResourceString(1171628)
                logId = 0
                App.Configuration.RecordLoader.InsertLogEntry(logTable, logAction, logKey, logMemo, logId, logResult)
            End If

            sql = StringTable.StringTable.GetResourceString(1171642)
            sql = sql & StringTable.StringTable.GetResourceString(1171770)
            sql = sql & StringTable.StringTable.GetResourceString(1171854)
            sql = sql & StringTable.StringTable.GetResourceString(1171884)
            sql = sql & StringTable.StringTable.GetResourceString(1171910) & AppGlobals.GlobalState.OfficeNumber & StringTable.StringTable.GetResourceString(1171916)
            sql = sql & StringTable.StringTable.GetResourceString(1171926) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1171932)
            sql = sql & StringTable.StringTable.GetResourceString(1171942) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1171948)
            sql = sql & StringTable.StringTable.GetResourceString(1171956) & baseDistanceValue & StringTable.StringTable.GetResourceString(1171962)
            sql = sql & StringTable.StringTable.GetResourceString(1171970) & baseFareValue & StringTable.StringTable.GetResourceString(1171976)
            sql = sql & StringTable.StringTable.GetResourceString(1171986) & reservedValue & StringTable.StringTable.GetResourceString(1171992)
            sql = sql & StringTable.StringTable.GetResourceString(1172002) & amountValue & StringTable.StringTable.GetResourceString(1172008)
            sql = sql & StringTable.StringTable.GetResourceString(1172016) & weightValue & StringTable.StringTable.GetResourceString(1172022)
            sql = sql & StringTable.StringTable.GetResourceString(1172032)
            sql = sql & StringTable.StringTable.GetResourceString(1172046)
            sql = sql & StringTable.StringTable.GetResourceString(1172060)
            sql = sql & StringTable.StringTable.GetResourceString(1172072)
            sql = sql & StringTable.StringTable.GetResourceString(1172088)
            sql = sql & StringTable.StringTable.GetResourceString(1172118) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1172124)

            If DataAccess2.ServerRegistry.Database.ExecuteSQL(sql) <> -1 Then

            Else

            End If

            officeText = Trim(Str(AppGlobals.GlobalState.OfficeNumber))
            If AppGlobals.GlobalState.OfficeNumber <> 0 Then
                serverTime = DataAccess2.ServerRegistry.Database.GetSqlDateTime()
                mqttTopic = StringTable.StringTable.GetResourceString(1172132) & officeText
                mqttMessage = StringTable.StringTable.GetResourceString(1172154) & officeText & StringTable.StringTable.GetResourceString(1172174) & serverTime
                Mqtt.Bridge.MqttService.Publish(mqttTopic, mqttMessage)
            End If

            MsgBox(StringTable.StringTable.GetResourceString(1172186))
        End Sub

        Public Sub 거리요금설정_읽어오기()
            Dim Read_Cmd As SqlClient.SqlConnection
            Dim readerPrimary As SqlDataReader = Nothing
            Dim LS_SQL As String

            Read_Cmd = New SqlConnection
            On Error Resume Next

            BaseDistance = 0
            BaseFare = 0
            CountValue17 = 0
            CountValue18 = 0

            LS_SQL = " select 사무실우선,공휴일우선,인수지보상금,최종변경자ID "
            LS_SQL = LS_SQL & " from 사무실설정DB "
            LS_SQL = LS_SQL & StringTable.StringTable.GetResourceString(1172456)
            LS_SQL = LS_SQL & StringTable.StringTable.GetResourceString(1172488) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1172524) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1172554)

            DataAccess2.ServerRegistry.Database.GetReader(Read_Cmd, LS_SQL, readerPrimary)

            If readerPrimary.Read Then

                BaseDistance = Val("" & readerPrimary.Item("사무실우선"))
                BaseFare = Val("" & readerPrimary.Item("공휴일우선"))
                CountValue17 = Val("" & readerPrimary.Item("인수지보상금"))
                CountValue18 = Val("" & readerPrimary.Item("최종변경자ID"))

            End If

            DataAccess2.ServerRegistry.Database.CloseReader(Read_Cmd, readerPrimary)

            CType(QuantityInput, TextBox).Text = BaseDistance
            CType(CountInput2, TextBox).Text = BaseFare
            CType(AmountInput, TextBox).Text = CountValue17
            CType(WeightInput, TextBox).Text = CountValue18

        End Sub

    End Class
End Namespace
