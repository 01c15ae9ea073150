Imports System.Data.SqlClient
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
    Partial Public Class frm_0_0_기사관리_2025_01
        Inherits System.Windows.Forms.Form

        Sub 기사_일괄변경_선택_기사변경하기(S_기사명 As String, L_선택기사_REC As Long)
            Dim S_사이트_사파리 As String
            Dim S_기타차량 As String
            Dim s_기사건당단가 As Double
            Dim S_업무구분_이전 As String
            Dim S_옵션구분 As String
            Dim S_상태구분 As String
            Dim S_유형구분 As String
            Dim S_기사_입금구분 As String
            Dim S_입금구분_내용 As String
            Dim S_기사_지사입금_부호 As String
            Dim S_퇴사여부 As String
            Dim S_은행이체수수료 As String
            Dim S_콜당차감금액합산보기설정 As String
            Dim S_부가세설정 As String
            Dim S_기사관리_요금제변경 As String = ""
            Dim S_요금구분 As String = ""
            Dim S_사용지사 As String = Me._driverCode
            Dim S_변경내역 As String = ""
            Dim S_업무구분 As String = ""
            Dim SQL As String

            '업무구분
            If SortComboBox.Text = "신규" Then
                S_업무구분 = 0
            Else
                S_업무구분 = 1
            End If

            S_업무구분_이전 = SearchTextBox2.Text
            s_기사건당단가 = Val(Replace(SearchHintBox.Text, ",", ""))

            '요금변경반영여부
            If SearchLabel.BackColor = Color.FromArgb(192, 255, 192) Then
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + ",기사관리_요금제변경=" + S_업무구분 + ""
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + ",기사관리_업무구분_이전=" + Replace(S_업무구분_이전, "'", "''") + ""
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + ",기사관리_건단가=" + CStr(s_기사건당단가) + ""
                S_요금구분 = ",기사관리_요금변경일자"
                S_변경내역 = S_변경내역 + "=" + S_업무구분 + S_업무구분_이전 + CStr(s_기사건당단가)
            End If

            S_사이트_사파리 = CellValues(19)
            S_기타차량 = FieldLabels(0)
            '부가세
            S_부가세설정 = ""

            If BranchComboBox.Text = "부가세별도" Then
                S_부가세설정 = "1"
                EmailLabel.Text = "부가세별도"
            Else
                S_부가세설정 = "0"
                EmailLabel.Text = "부가세없음"
            End If

            '입금구분
            S_기사_지사입금_부호 = CodeTextBox.Text
            If HintLabel.BackColor = Color.FromArgb(192, 255, 192) Then
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + S_요금구분 + ",기사관리_부가세적용여부=" + S_부가세설정 + ""
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + ",기사관리_입금구분_설정=" + Replace(S_기사_지사입금_부호, "'", "''") + ""
                S_요금구분 = ""
                S_변경내역 = S_변경내역 + "" + S_부가세설정 + S_기사_지사입금_부호
            End If

            '부가세포함 여부
            S_기사_입금구분 = ""
            If GradeComboBox.Text = "" Then
                S_기사_입금구분 = 0
            Else
                S_기사_입금구분 = 1
            End If
            S_입금구분_내용 = NameTextBox.Text
            If NoteLabel.BackColor = Color.FromArgb(192, 255, 192) Then
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + S_요금구분 + ",기사관리_요금변경금액_부가세포함=" + S_기사_입금구분 + ""
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + "" + Replace(S_입금구분_내용, "'", "''") + ""
                S_요금구분 = ""
                S_변경내역 = S_변경내역 + "" + S_기사_입금구분 + S_입금구분_내용
            End If

            S_유형구분 = ""
            If TypeComboBox.Text = "" Then
                S_유형구분 = ""
            Else
                S_유형구분 = ""
            End If
            If SubtitleLabel.BackColor = Color.FromArgb(192, 255, 192) Then
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + S_요금구분 + "" + S_유형구분 + ""
                S_요금구분 = ""
                S_변경내역 = S_변경내역 + "" + S_유형구분
            End If

            S_옵션구분 = ""
            If OptionComboBox.Text = "" Then
                S_옵션구분 = ""
            Else
                S_옵션구분 = ""
            End If
            If CaptionLabel.BackColor = Color.FromArgb(192, 255, 192) Then
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + S_요금구분 + "" + S_옵션구분 + ""
                S_요금구분 = ""
                S_변경내역 = S_변경내역 + "" + S_옵션구분
            End If

            S_상태구분 = ""
            If StatusComboBox.Text = "" Then
                S_상태구분 = 0
            Else
                Select Case StatusComboBox.Text
                    Case ""
                        S_상태구분 = 1
                    Case ""
                        S_상태구분 = 2
                    Case ""
                        S_상태구분 = 3
                    Case ""
                        S_상태구분 = 4
                    Case ""
                        S_상태구분 = 5
                    Case ""
                        S_상태구분 = 6
                    Case ""
                        S_상태구분 = 7
                    Case ""
                        S_상태구분 = 8
                    Case ""
                        S_상태구분 = 9
                    Case ""
                        S_상태구분 = 10
                End Select
            End If
            If GetEighteenthLabel.BackColor = Color.FromArgb(192, 255, 192) Then
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + S_요금구분 + "" + S_상태구분 + ""
                S_요금구분 = ""
                S_변경내역 = S_변경내역 + "" + S_상태구분
            End If

            S_은행이체수수료 = BankFeeInput.TextNoComma
            If GetSeventeenthLabel.BackColor = Color.FromArgb(192, 255, 192) Then
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + S_요금구분 + ",기사관리_은행이체수수료=" + S_은행이체수수료 + ""
                S_요금구분 = ""
                S_변경내역 = S_변경내역 + "'" + "은행이체수수료 " + S_은행이체수수료
            End If

            '콜당 차감금액 합산보기설정
            S_콜당차감금액합산보기설정 = ""
            If RemainingTimeOrderCheckBox.Checked = True Then
                S_콜당차감금액합산보기설정 = "1"
            Else
                S_콜당차감금액합산보기설정 = "0"
            End If
            If TotalLabel.BackColor = Color.FromArgb(192, 255, 192) Then
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + S_요금구분 + ",기사관리_콜당차감금액합산보기설정=" + S_콜당차감금액합산보기설정 + ""
                S_요금구분 = ""
                S_변경내역 = S_변경내역 + "" + S_콜당차감금액합산보기설정
            End If

            S_퇴사여부 = ""
            If RetiredCheckBox.Checked = True Then
                S_퇴사여부 = ""
            Else
                S_퇴사여부 = ""
            End If
            If SortLabel.BackColor = Color.FromArgb(192, 255, 192) Then
                S_기사관리_요금제변경 = S_기사관리_요금제변경 + S_요금구분 + "" + S_퇴사여부 + ""
                S_요금구분 = ""
                S_변경내역 = S_변경내역 + "" + S_퇴사여부
            End If

            If S_요금구분 <> "" Then

                SQL = ""
                SQL = "insert into 기사관리_지사명칭_데이터베이스 "
                SQL = SQL + S_기사관리_요금제변경
                SQL = SQL + "" + CStr(L_선택기사_REC)

                If ServerRegistry.Database.ExecuteSQL(SQL) <> -1 Then
                    Call RecordLoader.InsertLogEntryWithPrefix("기사관리", S_기사명, S_사용지사, "", L_선택기사_REC, "", S_변경내역)
                    Call 기사005push_보내기(L_선택기사_REC)
                Else
                    MsgBox("시스템[요금정산_지사명칭_데이터베이스] 오류가 발생하였습니다. [요금변경알림구분_ 1080 ]작성자 bravidor" & SQL & "", MsgBoxStyle.Critical)
                End If

            End If

        End Sub


        Sub 기사005push_보내기(L_해당기사 As Long)
            Dim sqlconn As New SqlClient.SqlConnection
            Dim Reader As SqlDataReader = Nothing
            On Error Resume Next


            Dim S_요청일자 As String = ServerRegistry.Database.GetSqlDateTime()
            Dim SSQL As String = "기사005push_보내기" & GlobalState.CompanyCode
            Dim sql As String
            sql = "기사005push_보내기" & " '" & S_요청일자 & "'," & CStr(L_해당기사) & ""
            MqttService.Mqtt_서버로_메세지보내기(SSQL, sql)

            For k As Integer = 0 To 5
                If MqttService.Mqtt_서버로_메세지받기() = True Then
                    Exit Sub
                End If

                Threading.Thread.Sleep(1000)
            Next

        End Sub


        Private Sub OnCategoryTextChanged(sender As Object, e As EventArgs)

            If SortComboBox.Text = "1" Then
                EmailLabel.Text = "단일콜번호"
            Else
                EmailLabel.Text = "그룹콜번호"
            End If

        End Sub

        Private Sub OnGroupTextChanged(sender As Object, e As EventArgs)

            If BranchComboBox.Text = "건수부과를선택" Then
                DateLabel.Text = "건수부과"
            Else
                DateLabel.Text = "금액부과"
            End If

        End Sub

        Private Sub OnFareLimitValidating(sender As Object, e As EventArgs)

            If MsgBox("기사_기사요금변경한도금액 저장 하시겠습니까 ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GlobalState.FareChangeLimit = CInt(GetNumberInput.TextNoComma)
                Call 기사_기사요금변경한도금액_저장하기(GlobalState.FareChangeLimit)
            Else
                GetNumberInput.Text = CStr(GlobalState.FareChangeLimit)
            End If
        End Sub

        Sub 기사_기사요금변경한도금액_저장하기(I_기사_기사요금변경한도금액 As Integer)
            GlobalState.CommonSql = "기사_기사요금변경한도금액 정보가 변경되었어요!"
            GlobalState.CommonSql = GlobalState.CommonSql + ",기사_기사요금변경한도금액=" + CStr(I_기사_기사요금변경한도금액) + ""
            GlobalState.CommonSql = GlobalState.CommonSql + ",기사_기사요금변경한도금액_변경전=" + Me._driverCode + ""


            If ServerRegistry.Database.ExecuteSQL(GlobalState.CommonSql) <> -1 Then

            Else
                MsgBox("시스템[기사_기사요금변경한도금액] 오류가 발생하였습니다." & GlobalState.CommonSql & "", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Call RecordLoader.InsertLogEntry("기사_기사요금변경한도금액", "", "", Me._driverCode, I_기사_기사요금변경한도금액, "")

            Dim now_Date As String = Format(Now, "yy-MM-dd")
            Dim L_회사코드 As Long = GlobalState.CompanyCode
            Dim S_토픽 As String = ""
            Dim S_메세지 As String = ""
            S_토픽 = "" + CStr(L_회사코드)
            S_메세지 = "" + CStr(L_회사코드) + "" + now_Date + ""
            MqttService.Mqtt_서버로_메세지보내기(S_토픽, S_메세지)
        End Sub

        Private Sub OnCallDeductCheckedChanged(sender As Object, e As EventArgs)

            If GetCheckBox32.Checked Then
                GlobalState.CallDeductMode = 12
                GetCheckBox2.Checked = False
            End If

            If GetCheckBox2.Checked Or GetCheckBox32.Checked = True Then
                If vbYes = MsgBox("정말 기사월차감을 폐지하시겠습니까?", MsgBoxStyle.YesNo) Then
                    Call 기사콜당차감금액합산보기설정(GlobalState.CallDeductMode)
                    _intValue85 = GlobalState.CallDeductMode

                Else
                    GlobalState.CallDeductMode = _intValue85
                End If
            Else
                If vbYes = MsgBox("정말 타새기사월차감 폐지취소 및 활성화 시키겠습니까?", MsgBoxStyle.YesNo) Then
                    If _intValue85 = 1 Or _intValue85 = 11 Then
                    Else
                        GlobalState.CallDeductMode = 0
                    End If

                    Call 기사콜당차감금액합산보기설정(GlobalState.CallDeductMode)
                    _intValue85 = GlobalState.CallDeductMode
                Else
                    GlobalState.CallDeductMode = _intValue85

                End If

            End If

        End Sub

    End Class
End Namespace
