' Handles the rider-app option controls on the dealer admin form. Each checkbox or input handler
' asks for Yes/No confirmation, updates a GlobalState value and calls a save routine. A save
' routine builds SQL in the shared GlobalState.쿼리문 and runs it on ServerRegistry.Server01.
' Depending on the scope check, the SQL targets one store (ReportBuilder.ItemName) or the whole
' DatabaseName. The routine then writes a log row through RecordLoader and publishes a log message
' through MqttService. Because the query text lives in global state, every save overwrites
' whatever the previous call left there.
Imports System.Threading
Imports App.Configuration
Imports App.DataAccess
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts any value to text and doubles each single quote so it can sit inside a SQL string
    ''' literal; for example, O'Hara becomes O''Hara.
    ''' </summary>
    Private Shared Function QuoteEscaped(value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub OnNoOpClickOne(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub OnDestinationDistanceToggle(sender As Object, e As System.EventArgs)
        ' The handler reads the checkbox after its state has changed, so Checked=True means the
        ' option is being turned on. Answering No puts both the checkbox and GlobalState.라이더콜선택방법
        ' back to the old value, and nothing is saved.
        If CheckBoxFive().Checked = True Then
            If MsgBox("최근콜기사 우선순위로 변경 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxFive().Checked = True
                GlobalState.라이더콜선택방법 = 1
                기사_기사앱_목적지거리표시(1)
            Else
                CheckBoxFive().Checked = False
                GlobalState.라이더콜선택방법 = 0
            End If
        Else
            If MsgBox("기사DB형변경 아니요선택", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxFive().Checked = False
                GlobalState.라이더콜선택방법 = 0
                기사_기사앱_목적지거리표시(0)
            Else
                CheckBoxFive().Checked = True
                GlobalState.라이더콜선택방법 = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the destination-distance flag (1 or 0) for the current scope, then records the change
    ''' in a database log row and an MQTT log message.
    ''' </summary>
    Public Sub 기사_기사앱_목적지거리표시(I_배달기사_목적지거리표시 As Integer)
        Dim ST_이벤트내용 As String
        Dim ST_가맹점아이디 As String
        GlobalState.쿼리문 = ""
        ' Both branches start the query from the same prefix and event text. The flag reaches the
        ' database only through the logged value and the log filter text.
        If I_배달기사_목적지거리표시 = 1 Then
            GlobalState.쿼리문 = GlobalState.쿼리문 + ST_가상서버_마스터
            ST_이벤트내용 = ST_환경설정내용
        Else
            GlobalState.쿼리문 = GlobalState.쿼리문 + ST_가상서버_마스터
            ST_이벤트내용 = ST_환경설정내용
        End If
        ST_가맹점아이디 = ""
        ' Store scope applies only when the active check is on and ReportBuilder.FailedCount is
        ' exactly 1. Any other count, or an unchecked box, falls back to the whole DatabaseName.
        If GetActiveCheck().Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                GlobalState.쿼리문 = GlobalState.쿼리문 + StringTable.StringTable.GetResourceString(791968) + QuoteEscaped(ReportBuilder.ItemName) + StringTable.StringTable.GetResourceString(792128)
                ' The log filter text ends with the flag. For store A1 and flag 1 it reads " and
                ' 상점찾기아이디 = 'A1' 1".
                ST_가맹점아이디 = " and 상점찾기아이디 = '" + QuoteEscaped(ReportBuilder.ItemName) + "' " + CStr(I_배달기사_목적지거리표시)
            Else
                GlobalState.쿼리문 = GlobalState.쿼리문 + StringTable.StringTable.GetResourceString(792222) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(792258)
                ST_가맹점아이디 = StringTable.StringTable.GetResourceString(792268) + QuoteEscaped(ReportBuilder.ItemName) + StringTable.StringTable.GetResourceString(792288) + CStr(I_배달기사_목적지거리표시)
            End If
        Else
            GlobalState.쿼리문 = GlobalState.쿼리문 + StringTable.StringTable.GetResourceString(792318) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(792354)
        End If
        ' Both branches of the -1 test are empty, so logging and publishing run whatever
        ' ExecuteSQL returns.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.쿼리문) = -1 Then
        Else
        End If

        ' ST_가맹점아이디 stays empty in the DatabaseName scope, so the log row then carries no store
        ' filter.
        Call RecordLoader.InsertLogEntryWithPrefix(StringTable.StringTable.GetResourceString(792364), ST_이벤트내용, StringTable.StringTable.GetResourceString(792384), GlobalState.DatabaseName, I_배달기사_목적지거리표시, StringTable.StringTable.GetResourceString(792398), ST_가맹점아이디)
        Dim 날짜시간_S As String
        Dim 회원번호 As Long
        Dim 구분문자 As String
        Dim 내용문자 As String

        날짜시간_S = Format(Now, "yyyy-MM-dd HH:mm:ss")
        회원번호 = GlobalState.int_대리점_가맹아이디

        구분문자 = ""
        내용문자 = ""

        구분문자 = "대리점_기사앱_목적지거리표시변경: " + CStr(회원번호)
        내용문자 = StringTable.StringTable.GetResourceString(792488) + CStr(회원번호) + "_" + 날짜시간_S + "_변경"
        ' The tag carries the dealer member number. The content joins a resource prefix, the
        ' number, "_", the timestamp and "_변경"; for member 1234 it reads prefix + "1234_" + time +
        ' "_변경".
        MqttService.대리점_로그저장(구분문자, 내용문자)
    End Sub


    Private Sub OnNoOpClickTwo(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub OnCompanyCallToggle(sender As Object, e As System.EventArgs)
        ' Mirrors the destination-distance handler, but drives GlobalState.ownCallSelected and the
        ' own/other-company call save.
        If CheckBoxFour().Checked = True Then
            If MsgBox("자사 우선순위로 변경 하시겠습니까", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxFour().Checked = True
                GlobalState.ownCallSelected = 1
                기사_자사타사콜선택여부_저장하기(1)
            Else
                CheckBoxFour().Checked = False
                GlobalState.ownCallSelected = 0
            End If
        Else
            If MsgBox("기사DB형변경 아니요선택", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxFour().Checked = False
                GlobalState.ownCallSelected = 0
                기사_자사타사콜선택여부_저장하기(0)
            Else
                CheckBoxFour().Checked = True
                GlobalState.ownCallSelected = 1
            End If
        End If
    End Sub


    Public Sub 기사_자사타사콜선택여부_저장하기(I_배달기사_상점충전여부 As Integer)
        Dim tcp_상점쪽지전송 As New SqlClient.SqlConnection
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim 메세지 As String = ""
        Dim 내용문자 As String
        Dim 날짜_str As String
        Dim ST_이벤트내용 As String
        Dim ST_가맹점아이디 As String

        날짜_str = Format(Now, "yyyy년 MM월 dd일 HH:mm:ss")

        ' From here, any runtime error, such as a failed query or lookup, just moves on to the
        ' next statement, so the MQTT publish still runs.
        On Error Resume Next
        GlobalState.쿼리문 = ""
        If I_배달기사_상점충전여부 = 1 Then
            GlobalState.쿼리문 = GlobalState.쿼리문 + ST_가상서버_마스터
            ST_이벤트내용 = ST_환경설정내용
        Else
            GlobalState.쿼리문 = GlobalState.쿼리문 + ST_가상서버_마스터
            ST_이벤트내용 = ST_환경설정내용
        End If
        ST_가맹점아이디 = ""
        If GetActiveCheck().Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                ' With store A1 and flag 1 this gives prefix + ST_디비명 + ".dbo.rider_T_상점정보 Set", a
                ' line break, then " 라이더콜타사선택방식 = 1 where 상점찾기아이디 = 'A1' ".
                GlobalState.쿼리문 = GlobalState.쿼리문 + ST_디비명 + ".dbo.rider_T_상점정보 Set " & vbNewLine + " 라이더콜타사선택방식 = " + CStr(I_배달기사_상점충전여부) + " " _
                + "                               where 상점찾기아이디 = '" + QuoteEscaped(ReportBuilder.ItemName) + "' "
                ST_가맹점아이디 = " and 상점찾기아이디 = '" + QuoteEscaped(ReportBuilder.ItemName) + "' "
            Else
                GlobalState.쿼리문 = GlobalState.쿼리문 + ST_디비명 + ".dbo.rider_T_상점정보 Set " & vbNewLine + " 라이더콜타사선택방식 = " + CStr(I_배달기사_상점충전여부) + " " _
                + "                               where 가맹점아이디 = '" + GlobalState.DatabaseName + "' "
            End If
        Else
            GlobalState.쿼리문 = GlobalState.쿼리문 + ST_디비명 + ".dbo.rider_T_상점정보 Set " & vbNewLine + " 라이더콜타사선택방식 = " + CStr(I_배달기사_상점충전여부) + " " _
                + "                            where 가맹점아이디 = '" + GlobalState.DatabaseName + "' "
        End If
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.쿼리문) = -1 Then
        Else
        End If
        Call RecordLoader.InsertLogEntryWithPrefix(StringTable.StringTable.GetResourceString(793404), ST_이벤트내용, StringTable.StringTable.GetResourceString(793432), GlobalState.DatabaseName, I_배달기사_상점충전여부, StringTable.StringTable.GetResourceString(793446), ST_가맹점아이디)
        ' Looks up the store's 가맹점아이디 by ItemName whichever scope was saved, and reuses ST_가맹점아이디
        ' to hold the result for the MQTT message.
        GlobalState.쿼리문 = "select 가맹점아이디 from " + ST_디비명 + ".dbo.rider_T_상점정보 where 상점찾기아이디 = '" + QuoteEscaped(ReportBuilder.ItemName) + "' "
        ST_가맹점아이디 = ServerRegistry.Server01.GetOneValue(GlobalState.쿼리문)
        Dim count = 0
        ' Waits for MqttService through at most six one-second sleeps, then publishes anyway. When
        ' called from the checkbox handler, this blocks the form's thread for up to about six
        ' seconds.
        Do While (MqttService.IsLoaded() = False)
            Call Thread.Sleep(1000)
            count = count + 1
            If count > 5 Then

                Exit Do
            End If
        Loop
        메세지 = "ST_가맹점아이디:" & ST_가맹점아이디
        내용문자 = ST_가맹점아이디 & vbTab & "대리점기사사용하기설정=" & I_배달기사_상점충전여부
        Call MqttService.대리점_로그저장(메세지, 내용문자)
    End Sub


    Private Sub OnTimeLimitChanged(sender As Object, e As System.EventArgs)
        If MsgBox("원클릭 가배정허용시간 설정변경하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Val reads the leading number and yields 0 when there is none: "15" gives 15, "abc"
            ' gives 0. CInt then rounds the result to an Integer.
            _assignTimeLimit = CInt(Val(AmountInput().TextNoComma))
            GlobalState.기사_원클릭가배정허용시간 = _assignTimeLimit
            기사_원클릭가배정허용시간_저장하기(_assignTimeLimit)
        Else
            ' Declining puts the last saved value back into the input box, so the text matches
            ' GlobalState again.
            AmountInput().Text = GlobalState.기사_원클릭가배정허용시간
        End If

    End Sub

    Public Sub 기사_원클릭가배정허용시간_저장하기(I_기사_원클릭_가배정허용시간 As Integer)
        Dim ST_이벤트내용 As String
        Dim ST_가맹점아이디 As String

        GlobalState.쿼리문 = ""
        ' The query starts with a SET fragment: the time column = value, a line break, a comma and
        ' the distance fragment. The resource text appended below supplies the target and filter.
        GlobalState.쿼리문 = GlobalState.쿼리문 + ST_기사_자동배차_즉시배정_시간1 + " = " + CStr(I_기사_원클릭_가배정허용시간) + " " + vbNewLine + " ,  " + 기사_자동배차_즉시배정_거리값

        ' Here the logged event text is the time value itself, such as "15", not a shared settings
        ' string.
        ST_이벤트내용 = CStr(I_기사_원클릭_가배정허용시간)
        ST_가맹점아이디 = ""
        If GetActiveCheck().Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                GlobalState.쿼리문 = GlobalState.쿼리문 + StringTable.StringTable.GetResourceString(793898) + QuoteEscaped(ReportBuilder.ItemName) + StringTable.StringTable.GetResourceString(794058)
                ST_가맹점아이디 = " and 상점찾기아이디 = '" + QuoteEscaped(ReportBuilder.ItemName) + "' " + CStr(I_기사_원클릭_가배정허용시간)
            Else
                GlobalState.쿼리문 = GlobalState.쿼리문 + StringTable.StringTable.GetResourceString(794162) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(794198)
                ST_가맹점아이디 = StringTable.StringTable.GetResourceString(794208) + QuoteEscaped(ReportBuilder.ItemName) + StringTable.StringTable.GetResourceString(794228) + CStr(I_기사_원클릭_가배정허용시간)
            End If
        Else
            GlobalState.쿼리문 = GlobalState.쿼리문 + StringTable.StringTable.GetResourceString(794268) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(794304)
        End If
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.쿼리문) = -1 Then
        Else
        End If

        Call RecordLoader.InsertLogEntryWithPrefix(StringTable.StringTable.GetResourceString(794314), ST_이벤트내용, StringTable.StringTable.GetResourceString(794338), GlobalState.DatabaseName, I_기사_원클릭_가배정허용시간, StringTable.StringTable.GetResourceString(794352), ST_가맹점아이디)
        Dim 날짜시간_S As String
        Dim 회원번호 As Long
        Dim 구분문자 As String
        Dim 내용문자 As String

        날짜시간_S = Format(Now, "yyyy-MM-dd HH:mm:ss")
        회원번호 = GlobalState.int_대리점_가맹아이디

        구분문자 = ""
        내용문자 = ""

        구분문자 = "대리점_기사앱_원클릭가배정시간_변경: " + CStr(회원번호)
        내용문자 = StringTable.StringTable.GetResourceString(794436) + CStr(회원번호) + "_" + 날짜시간_S + "_변경"
        MqttService.대리점_로그저장(구분문자, 내용문자)
    End Sub

    Private Sub OnNoOpClickThree(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub OnCallDeductSummaryToggle(sender As Object, e As System.EventArgs)
        ' Checking box three forces mode 11 and clears box two, so the two options are never on
        ' together. The global changes before the prompt, so declining restores it from
        ' _lastDeductMode.
        If CheckBoxThree().Checked = True Then
            GlobalState.스피드콜타이머값 = 11
            CheckBoxTwo().Checked = False
        End If

        If CheckBoxThree().Checked = True Then
            If MsgBox("기사콜당 차감금액 설정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                기사콜당차감금액합산보기설정(GlobalState.스피드콜타이머값)
                ' _lastDeductMode remembers the last saved mode so a later "No" can roll the
                ' global back.
                _lastDeductMode = GlobalState.스피드콜타이머값
            Else
                GlobalState.스피드콜타이머값 = _lastDeductMode
            End If
        Else
            If MsgBox("기사콜당 차감금액 설정해제 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' When switching off, a last mode of 2 or 12 keeps the current global value; any
                ' other last mode becomes 0. If the last mode was 11, 0 is saved; if it was 12,
                ' the current value is saved unchanged.
                If _lastDeductMode = 2 Or _lastDeductMode = 12 Then
                Else
                    GlobalState.스피드콜타이머값 = 0
                End If
                기사콜당차감금액합산보기설정(GlobalState.스피드콜타이머값)
                _lastDeductMode = GlobalState.스피드콜타이머값
            Else
                GlobalState.스피드콜타이머값 = _lastDeductMode
            End If
        End If
    End Sub

End Class
End Namespace
