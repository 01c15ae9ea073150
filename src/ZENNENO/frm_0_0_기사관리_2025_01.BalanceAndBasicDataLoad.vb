Imports System.Data.SqlClient
Imports App.Configuration
Imports App.DataAccess
Imports AppSettings
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form


    Sub 기사_잔액읽어오기()
        Dim MyConnection As SqlConnection = New SqlConnection()

        Dim myReader As SqlDataReader = Nothing

        Dim sqlstring As String
        Dim A1 As Integer
        Dim 현재잔액 As Long

        A1 = 0
        sqlstring = ""
        Dim Str() As String



        If Defaults.RetryCount = 1 Then
            sqlstring = StringTable.StringTable.GetResourceString(342010)
            Me.GetBirthDateLabel().Text = StringTable.StringTable.GetResourceString(342118)
            Me.GetBirthDateLabel().BackColor = Color.FromArgb(192, 255, 255)
            Me.GetEmailLabel2().BackColor = Color.FromArgb(192, 255, 255)
        Else
            sqlstring = StringTable.StringTable.GetResourceString(342130)
        End If

        Str = {sqlstring, StringTable.StringTable.GetResourceString(342208),
               DriverCode, StringTable.StringTable.GetResourceString(342236),
               _driverCode, StringTable.StringTable.GetResourceString(342268)}

        sqlstring = String.Concat(Str)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(342276)

        현재잔액 = 0
        ServerRegistry.Server01.GetReader(MyConnection, sqlstring, myReader)
        Try
        If myReader.Read Then
            현재잔액 = CLng(myReader(StringTable.StringTable.GetResourceString(342324)))
        End If

        GetEmailLabel2().Text = Format(현재잔액, StringTable.StringTable.GetResourceString(342336))

        Finally
        ServerRegistry.Server01.CloseReader(MyConnection, myReader)
        End Try

        If Defaults.RetryCount = 1 Then
            Me.GetStoreBalanceLabel().Text = ""
            Exit Sub
        End If


        A1 = 0
        sqlstring = ""

        sqlstring = StringTable.StringTable.GetResourceString(342362)

        Str = {sqlstring, StringTable.StringTable.GetResourceString(342444),
               DriverCode, StringTable.StringTable.GetResourceString(342472),
               _driverCode, StringTable.StringTable.GetResourceString(342504)}

        sqlstring = String.Concat(Str)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(342512)

        현재잔액 = 0
        ServerRegistry.Server01.GetReader(MyConnection, sqlstring, myReader)
        Try
        If myReader.Read Then
            현재잔액 = CLng(myReader(StringTable.StringTable.GetResourceString(342560)))
        End If

        GetStoreBalanceLabel().Text = Format(현재잔액, StringTable.StringTable.GetResourceString(342572))

        Finally
        ServerRegistry.Server01.CloseReader(MyConnection, myReader)
        End Try
    End Sub


    Sub 기사_자사타사콜선택여부_저장하기(ByVal I_배달기사_상점충전여부 As Integer)
        Dim MyConnection As SqlConnection = New SqlConnection()

        Dim myReader As SqlDataReader = Nothing
        Dim sqlstring As String = ""
        Dim s_일시 As String
        s_일시 = Format(Now, StringTable.StringTable.GetResourceString(342598))

        On Error Resume Next
        GlobalState.G_SQL_직접수행문 = StringTable.StringTable.GetResourceString(342640)

        Dim 필드상점충전여부 As String

        If I_배달기사_상점충전여부 = 1 Then
            GlobalState.G_SQL_직접수행문 = GlobalState.G_SQL_직접수행문 & StringTable.StringTable.GetResourceString(342682)
            필드상점충전여부 = StringTable.StringTable.GetResourceString(342726)
        Else

            GlobalState.G_SQL_직접수행문 = GlobalState.G_SQL_직접수행문 & StringTable.StringTable.GetResourceString(342732)
            필드상점충전여부 = StringTable.StringTable.GetResourceString(342774)
        End If
        GlobalState.G_SQL_직접수행문 = GlobalState.G_SQL_직접수행문 & StringTable.StringTable.GetResourceString(342780) & _driverCode & StringTable.StringTable.GetResourceString(342816)

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.G_SQL_직접수행문) = True Then
            Exit Sub

        Else

        End If

        Dim Str_MsgCode As String
        Dim Str_MsgVar As String
        Dim Str_MsgType As String
        Dim Str_MsgContents As String
        Dim I_Reservation_Time As Long
        Dim S_기사_추적키 As String
        Str_MsgCode = StringTable.StringTable.GetResourceString(342826)
        Str_MsgVar = 필드상점충전여부
        Str_MsgType = StringTable.StringTable.GetResourceString(342854)
        Str_MsgContents = _driverCode
        I_Reservation_Time = 0
        S_기사_추적키 = StringTable.StringTable.GetResourceString(342868)

        Call RecordLoader.InsertLogEntry(Str_MsgCode, Str_MsgVar, Str_MsgType, Str_MsgContents, I_Reservation_Time, S_기사_추적키)

        GlobalState.G_SQL_직접수행문 = GlobalState.G_SQL_직접수행문 & StringTable.StringTable.GetResourceString(342896) & _driverCode & StringTable.StringTable.GetResourceString(342984)
        sqlstring = ServerRegistry.Server01.GetOneValue(GlobalState.G_SQL_직접수행문)

        For count As Integer = 0 To 5
            If MqttService.브로커처리결과확인() = True Then
                Exit For
            End If
            Threading.Thread.Sleep(1000)
        Next

        Dim to_추적키, to_메세지 As String

        to_추적키 = StringTable.StringTable.GetResourceString(342994) & sqlstring
        to_메세지 = StringTable.StringTable.GetResourceString(343016) & sqlstring & StringTable.StringTable.GetResourceString(343036) & s_일시 & StringTable.StringTable.GetResourceString(343048)
        Call MqttService.MQTT_메세지_송신하기(to_추적키, to_메세지)

    End Sub

    Sub 기사_그룹변경PUSH()
        Dim MyConnection As SqlConnection = New SqlConnection()
        Dim myReader As SqlDataReader = Nothing

        Dim s_일시 As String
        Dim to_접수번호 As String
        Dim s_토픽 As String
        Dim s_토픽추적키 As String

        On Error Resume Next
        s_일시 = Format(Now, StringTable.StringTable.GetResourceString(343060))


        GlobalState.G_SQL_직접수행문 = StringTable.StringTable.GetResourceString(343102)
        GlobalState.G_SQL_직접수행문 = GlobalState.G_SQL_직접수행문 & StringTable.StringTable.GetResourceString(343154) & _driverCode & StringTable.StringTable.GetResourceString(343186)

        ServerRegistry.Server01.GetReader(MyConnection, GlobalState.G_SQL_직접수행문, myReader)
        While myReader IsNot Nothing AndAlso myReader.Read()
            to_접수번호 = Trim(Str("" & myReader(StringTable.StringTable.GetResourceString(343194))))

            For count As Integer = 0 To 5
                If MqttService.브로커처리결과확인() = True Then
                    Exit For
                End If
                Threading.Thread.Sleep(1000)
            Next

            s_토픽추적키 = StringTable.StringTable.GetResourceString(343204) & to_접수번호

            s_토픽 = StringTable.StringTable.GetResourceString(343226) & to_접수번호 & StringTable.StringTable.GetResourceString(343246) & s_일시 & StringTable.StringTable.GetResourceString(343258)
            Call MqttService.MQTT_메세지_송신하기(s_토픽추적키, s_토픽)
        End While

        ServerRegistry.Server01.CloseReader(MyConnection, myReader)

    End Sub

    Sub 기사_기본자료읽기()
        Dim CntDisp As Integer


        Dim A_Str As String
        Dim sqlstring As String
        Dim Rec_Cnt As Integer
        Dim BackColorD As Color
        Dim SearchText As String
        Dim Str_Where As String

        SearchText = ""
        Str_Where = ""

        GetDetailPanel().Enabled = True
        GetCancelButton().Enabled = True
        DriverInfoPanel.Enabled = True

        If GetSearchTextBox2().Text <> "" Then

            Str_Where = StringTable.StringTable.GetResourceString(343270) & GetCategoryComboBox().Text & StringTable.StringTable.GetResourceString(343288) & GetSearchTextBox2().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(343308)

        End If


        Dim SearchEtc As String = ""
        Call RecordLoader.BuildSearchCriteriaAlt(SearchEtc, GetPhoneTextBox().Text, StringTable.StringTable.GetResourceString(343318), _driverCode)

        If Str_Where <> "" Then
            Str_Where = Str_Where & StringTable.StringTable.GetResourceString(343326) & SearchEtc
        Else
            If SearchEtc <> "" Then
                Str_Where = Str_Where & StringTable.StringTable.GetResourceString(343340) & SearchEtc
            End If
        End If

        sqlstring = StringTable.StringTable.GetResourceString(343358)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(343558)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(343738)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(343792)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(343816)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(343836)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(343866)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(343946)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344020)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344094)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344164)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344234)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344316)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344398)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344472)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344542)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344616)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344690)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344780)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344872)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(344942)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345026)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345110)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345184)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345270)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345372)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345448)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345514)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345590)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345616)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345630)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345710)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345782)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345842)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(345922)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(346002)
        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(346018)
        sqlstring = sqlstring & Str_Where

        If Str_Where.IndexOf(StringTable.StringTable.GetResourceString(346054)) < 0 Then
            Exit Sub
        End If

        sqlstring = sqlstring & StringTable.StringTable.GetResourceString(346068)


        If ServerRegistry.Server01.GetDatatable(sqlstring, _dataAdapter, _driverTable) = False Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(346126))
            Exit Sub
        End If

        ResultsGrid.DataSource = _driverTable

        _flag23 = False

        기사_dbg배달원관리size조정()

        Rec_Cnt = 1
        A_Str = ""

        For CntDisp = 0 To ResultsGrid.RowCount - 1

            If ResultsGrid.Rows(CntDisp).Cells(StringTable.StringTable.GetResourceString(346180)).Value.ToString().Trim() <> A_Str Then
                Rec_Cnt = Rec_Cnt * (-1)
                A_Str = ResultsGrid.Rows(CntDisp).Cells(StringTable.StringTable.GetResourceString(346188)).Value.ToString().Trim()
            End If

            If Rec_Cnt > 0 Then
                BackColorD = Color.FromArgb(250, 250, 250)
            Else
                BackColorD = Color.White
            End If

            For i_index As Integer = 0 To ResultsGrid.ColumnCount - 1
                ResultsGrid.Rows(CntDisp).Cells(i_index).Style.BackColor = BackColorD
            Next

            If ResultsGrid.Rows(CntDisp).Cells(StringTable.StringTable.GetResourceString(346196)).Value = StringTable.StringTable.GetResourceString(346208) Then
                ResultsGrid.Rows(CntDisp).Cells(StringTable.StringTable.GetResourceString(346214)).Style.BackColor = Color.LightPink
            End If
            If ResultsGrid.Rows(CntDisp).Cells(StringTable.StringTable.GetResourceString(346222)).Value.ToString().Trim() = "" Then
                ResultsGrid.Rows(CntDisp).Cells(0).Style.BackColor = Color.Red
            End If

        Next

        ResultsGrid.Columns(StringTable.StringTable.GetResourceString(346234)).Visible = False
        ResultsGrid.Columns(StringTable.StringTable.GetResourceString(346246)).Visible = False
        ResultsGrid.Columns(StringTable.StringTable.GetResourceString(346258)).Visible = False
        ResultsGrid.Columns(StringTable.StringTable.GetResourceString(346266)).Visible = False


        For i_Index As Integer = 12 To ResultsGrid.ColumnCount - 1

            ResultsGrid.Columns(i_Index).Visible = False

        Next

        ResultsGrid.Columns(0).Width = GetDeleteButton3().Width - 4
        ResultsGrid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ResultsGrid.Columns(StringTable.StringTable.GetResourceString(346274)).Visible = True
        ResultsGrid.Columns(StringTable.StringTable.GetResourceString(346282)).DisplayIndex = 1
        ResultsGrid.Columns(StringTable.StringTable.GetResourceString(346290)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(346310)

        ResultsGrid.ClearSelection()

        GetFirstButton().Enabled = False

        If Defaults.RetryCount = 1 Then

            _cancelReason = ""
            _cancelDate = ""
            _cancelAllowed = False

            Dim S_업무일시 As String
            Dim I_배달원순번 As Integer
            Dim S_접수번호 As String
            Dim S_사서명 As String
            Dim S_전화번호 As String
            Dim S_통화가능지역 As String
            Dim I_기사코드 As Long
            Dim S_추적시간 As Long

            S_업무일시 = ""
            I_배달원순번 = 0
            S_접수번호 = ""
            S_사서명 = ""
            S_전화번호 = ""
            S_통화가능지역 = ""
            I_기사코드 = 0
            S_추적시간 = 0



            ReportBuilder.QueryRecord(StringTable.StringTable.GetResourceString(346334), HasLinkedAccount, AccountOwner, OwnerMemo,
                                      S_업무일시, DriverCode, I_배달원순번, S_접수번호, S_전화번호, S_사서명, S_통화가능지역, I_기사코드,
                                      ExtraAmount, S_추적시간, Defaults.Checksum)
        End If


    End Sub


    Private Sub HandleCancelPolicyClick(sender As Object, e As EventArgs)


        Call 기사_배정취소_허용초단위_내용기록하기()

        MsgBox(StringTable.StringTable.GetResourceString(346342), MsgBoxStyle.Critical)
    End Sub


    Sub 기사_배정취소_허용초단위_내용기록하기()

        If GetReportCheckBox().Checked = True Then

            If MsgBox(StringTable.StringTable.GetResourceString(346372),
                MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GetReportCheckBox().Checked = True
                GlobalState.I_기사관리화면_초단위_배정취소허용초단위구분 = CInt(GetAmountInput().TextNoComma)
                Call 기사_기사배정취소허용여부_저장하기(GlobalState.I_기사관리화면_초단위_배정취소허용초단위구분)
            Else
                GetReportCheckBox().Checked = False
                GlobalState.I_기사관리화면_초단위_배정취소허용초단위구분 = 0
            End If
        Else
            If MsgBox(StringTable.StringTable.GetResourceString(346496),
                MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GetReportCheckBox().Checked = False
                GlobalState.I_기사관리화면_초단위_배정취소허용초단위구분 = 0
                Call 기사_기사배정취소허용여부_저장하기(0)
            Else
                GetReportCheckBox().Checked = True
                GlobalState.I_기사관리화면_초단위_배정취소허용초단위구분 = CInt(GetAmountInput().TextNoComma)
            End If
        End If

    End Sub

End Class
End Namespace
