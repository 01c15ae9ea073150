Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    ' <summary>
    ' 2024.08.07 기사콜당 차감금액 합산보기 설정의 변경
    ' </summary>
    Private Sub OnDeductionCheckChanged(sender As Object, e As EventArgs)
        ' While CheckBox2 is ticked, the shared setting is first set to 11 (sum view plus panel
        ' shown) and CheckBox32 is cleared, so the two options cannot both be on. The user has not
        ' yet confirmed at this point; answering No below puts the old value back.
        If GetCheckBox2().Checked = True Then
            GlobalState.I_기사콜당차감금액합산보기 = 11
            GetCheckBox32().Checked = False
        End If
        ' _intValue85 holds the last confirmed setting. Confirming saves the current global and
        ' makes it the new baseline. Declining copies the baseline back into the global, so a
        ' cancelled change leaves nothing behind.
        If GetCheckBox2().Checked = True Then
            '2024년 8월 11일 기사콜당 차감금액 합산보기세팅으로 변경
            If MsgBox("기사콜당 차감금액을 합한 금액으로 보이도록 변경하시겠습니까?", MsgBoxStyle.YesNo) = vbYes Then
                기사콜당차감금액합산보기설정(GlobalState.I_기사콜당차감금액합산보기)
                _intValue85 = GlobalState.I_기사콜당차감금액합산보기
            Else
                GlobalState.I_기사콜당차감금액합산보기 = _intValue85
            End If
        Else
            If MsgBox("기존대로 기사콜당 차감금액 소팅 순서로 변경하시겠습니까?", MsgBoxStyle.YesNo) = vbYes Then
                ' When unticking CheckBox2, a baseline of 2 or 12 (the CheckBox32 modes) is kept
                ' and saved as it is. Any other baseline, for example 11, is reset to 0 before it
                ' is saved.
                If _intValue85 = 2 Or _intValue85 = 12 Then
                Else
                    GlobalState.I_기사콜당차감금액합산보기 = 0
                End If
                기사콜당차감금액합산보기설정(GlobalState.I_기사콜당차감금액합산보기)
                _intValue85 = GlobalState.I_기사콜당차감금액합산보기
            Else
                GlobalState.I_기사콜당차감금액합산보기 = _intValue85
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the setting to the driver's row for _driverCode, logs the change, and then sends an
    ''' MQTT notification built from a value looked up for that driver. Because On Error Resume Next
    ''' is in effect, failing calls fall through. Only a -1 from ExecuteSQL or a nonzero Err after
    ''' the update stops the logging and the notification.
    ''' </summary>
    Public Sub 기사콜당차감금액합산보기설정(I_기사콜당차감금액합산보기 As Integer)
        Dim SELECT_RS As SqlClient.SqlDataReader = Nothing
        Dim SELECT_CN1 As New SqlClient.SqlConnection
        Dim s_입문내용 As String
        Dim s_입문제목 As String
        Dim SQL_문 As String = ""
        Dim s_차감금액합산내용 As String
        Dim N_cnt As Integer
        Dim smstime As String = Format(Now(), StringTable.StringTable.GetResourceString(362776))
        On Error Resume Next
        GlobalState.s_query = " UPDATE 기사테이블 "
        GlobalState.s_query = GlobalState.s_query & "   SET 차감금액합산보기설정 = " & I_기사콜당차감금액합산보기 & StringTable.StringTable.GetResourceString(362898)
        s_차감금액합산내용 = I_기사콜당차감금액합산보기
        GlobalState.s_query = GlobalState.s_query & " WHERE 기사님번호 = " & _driverCode & StringTable.StringTable.GetResourceString(362942)
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.s_query) = -1 Then
            Exit Sub
        Else
        End If
        If Err.Number <> 0 Then Exit Sub
        Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(362952), s_차감금액합산내용, StringTable.StringTable.GetResourceString(362980), _driverCode, 0, StringTable.StringTable.GetResourceString(363010))

        GlobalState.s_query = StringTable.StringTable.GetResourceString(363032) & _driverCode & StringTable.StringTable.GetResourceString(363120)
        SQL_문 = ServerRegistry.Server01.GetOneValue(GlobalState.s_query)
        N_cnt = 0
        ' Checks the MQTT connection up to six times with a one-second sleep after each failed
        ' check. N_cnt goes 1 through 6 and the loop stops once it exceeds 5, so the wait is at
        ' most about six seconds. SendNotification runs afterwards whether or not a connection was
        ' seen.
        Do
            If Mqtt.Bridge.MqttService.IsConnected() = True Then
                Exit Do
            End If
            System.Threading.Thread.Sleep(1000)
            N_cnt = N_cnt + 1
        Loop Until N_cnt > 5
        s_입문제목 = StringTable.StringTable.GetResourceString(363130) & SQL_문
        s_입문내용 = StringTable.StringTable.GetResourceString(363152) & SQL_문 & StringTable.StringTable.GetResourceString(363172) & smstime & StringTable.StringTable.GetResourceString(363184)
        Call Mqtt.Bridge.MqttService.SendNotification(s_입문제목, s_입문내용)
    End Sub
    ' SETUP정보 읽어오기
    Public Sub 기사차감설정보기_20240807()
        ' Records the loaded value as the baseline that OnDeductionCheckChanged restores when the
        ' user cancels.
        _intValue85 = GlobalState.I_기사콜당차감금액합산보기

        ' The ones digit picks the checkbox: 0 means neither, 1 means CheckBox2 and 2 means
        ' CheckBox32. A tens digit of 1 also shows Panel1. For example, 12 ticks CheckBox32 and
        ' shows the panel. Any value other than these six leaves the controls unchanged.
        Select Case GlobalState.I_기사콜당차감금액합산보기
            Case 0
                GetCheckBox2().Checked = False
                GetCheckBox32().Checked = False
                GetPanel1().Visible = False
            Case 1
                GetCheckBox2().Checked = True
                GetCheckBox32().Checked = False
                GetPanel1().Visible = False
            Case 2
                GetCheckBox2().Checked = False
                GetCheckBox32().Checked = True
                GetPanel1().Visible = False
            Case 10
                GetCheckBox2().Checked = False
                GetCheckBox32().Checked = False
                GetPanel1().Visible = True
            Case 11
                GetCheckBox2().Checked = True
                GetCheckBox32().Checked = False
                GetPanel1().Visible = True
            Case 12
                GetCheckBox2().Checked = False
                GetCheckBox32().Checked = True
                GetPanel1().Visible = True
        End Select

    End Sub
    Public Sub 기사_콜_지연표시_구분하기()
        Dim I_변경할값 As Integer = 0
        Dim I_콜_지연표시_가져온값 As Integer = 0
        ' If both delay settings are above zero, the second check runs later and overrides the
        ' first, so the third setting wins.
        If GlobalState.콜지연표시2_0_미사용_1_사용_10_미사용_사라진건_11_사용_사라진건_ > 0 Then
            I_콜_지연표시_가져온값 = 1
        End If
        If GlobalState.콜지연표시3_0_미사용_1_사용_10_미사용_사라진건_11_사용_사라진건_ > 0 Then
            I_콜_지연표시_가져온값 = 2
        End If
        Select Case I_콜_지연표시_가져온값
            Case 1
                ' Values of 10 and above mark a "hide removed calls" variant. Ten is subtracted to
                ' get the base value and the missing-call list is disabled, so 11 becomes 1 with
                ' the list disabled. Values 1 to 9 are used as they are and leave the list
                ' enabled.
                If GlobalState.콜지연표시2_0_미사용_1_사용_10_미사용_사라진건_11_사용_사라진건_ > 9 Then
                    I_변경할값 = GlobalState.콜지연표시2_0_미사용_1_사용_10_미사용_사라진건_11_사용_사라진건_ - 10
                    GetMissingCallList().Enabled = False
                Else
                    I_변경할값 = GlobalState.콜지연표시2_0_미사용_1_사용_10_미사용_사라진건_11_사용_사라진건_
                    GetMissingCallList().Enabled = True
                End If
            Case 2
                If GlobalState.콜지연표시3_0_미사용_1_사용_10_미사용_사라진건_11_사용_사라진건_ > 9 Then
                    I_변경할값 = GlobalState.콜지연표시3_0_미사용_1_사용_10_미사용_사라진건_11_사용_사라진건_ - 10
                    GetMissingCallList().Enabled = False
                Else
                    I_변경할값 = GlobalState.콜지연표시3_0_미사용_1_사용_10_미사용_사라진건_11_사용_사라진건_
                    GetMissingCallList().Enabled = True
                End If
            ' When neither setting is above zero, the missing-call list is simply enabled.
            Case Else
                GetMissingCallList().Enabled = True
        End Select
    End Sub
    ' <summary>
    ' '2024년 10월 29일 대리점 패널티 설정부분에서 입력하는 내용 및 퍼센트 표시부분
    ' </summary>
    Public Sub 대리점설정_패널티표시하기_20241029()
        ' When AutoStart is false, the panel and FirstCheckBox are hidden and the inputs are not
        ' filled in.
        If AppSettings.Defaults.AutoStart Then
            GetPenaltyPanel().Visible = True
            GetDiscountInput().Text = GlobalState.대리점_패널티_미입력_콜입력금액
            GetTaxInput().Text = GlobalState.대리점_패널티_미입력_콜완료금액
            GetHoursInput().Text = GlobalState.대리점_패널티_미입력_콜입력금액_일마감
            GetRateInput().Text = GlobalState.대리점_패널티_미입력_콜완료금액_일마감
            ' The rate setting is used as an index into the combo's Items, so it must lie within
            ' the item count or this line throws. It is not reloaded by 대리점_패널티설정_읽어오기, so it
            ' shows whatever value the global already holds.
            GetTechnicianCombo().Text = GetTechnicianCombo().Items(GlobalState.대리점_패널티_콜입력시_시간에따른금액증가율)
            GetCountInput().Text = GlobalState.대리점_패널티_콜입력시_이동비
            GetEighthNumberInput().Text = GlobalState.대리점_패널티_콜입력시_특별지정금액
            GetSeventhNumberInput().Text = GlobalState.대리점_패널티_콜입력시_특별지정금액_일마감
            GetFirstCheckBox().Visible = True
        Else
            GetPenaltyPanel().Visible = False
            GetFirstCheckBox().Visible = False
        End If
    End Sub
    ' <summary>
    ' '2024년 11월 5일 대리점 패널티 설정부분에서 입력하는 내용 읽어오기 
    ' </summary>
    Public Sub 대리점_패널티설정_읽어오기()
        Dim conn As SqlClient.SqlConnection
        Dim rs As SqlClient.SqlDataReader
        Dim sSQL As String
        Dim ToDay As String
        '2023년 3월 31일 SQL서버 시간
        ToDay = ServerRegistry.Server01.GetSqlDateTime()

        rs = Nothing
        conn = New SqlClient.SqlConnection
        sSQL = ""
        sSQL = StringTable.StringTable.GetResourceString(363196)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(363244)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(363328)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(363410)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(363508)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(363550)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(363674)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(363790)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(363862) & _driverCode & StringTable.StringTable.GetResourceString(363894)
        ServerRegistry.Server01.GetReader(conn, sSQL, rs)
        ' Only the first returned row is read. If no row comes back, the six penalty globals keep
        ' their previous values. Val turns each column into a number and yields 0 when no leading
        ' number can be parsed.
        If rs.Read = True Then
            GlobalState.대리점_패널티_미입력_콜완료금액 = Val(StringTable.StringTable.GetResourceString(363932) & rs(StringTable.StringTable.GetResourceString(363938)))
            GlobalState.대리점_패널티_미입력_콜입력금액 = Val(StringTable.StringTable.GetResourceString(363960) & rs(StringTable.StringTable.GetResourceString(363966)))
            GlobalState.대리점_패널티_미입력_콜입력금액_일마감 = Val(StringTable.StringTable.GetResourceString(363994) & rs(StringTable.StringTable.GetResourceString(364000)))
            GlobalState.대리점_패널티_콜입력시_특별지정금액 = Val(StringTable.StringTable.GetResourceString(364020) & rs(StringTable.StringTable.GetResourceString(364026)))
            GlobalState.대리점_패널티_콜입력시_특별지정금액_일마감 = Val(StringTable.StringTable.GetResourceString(364060) & rs(StringTable.StringTable.GetResourceString(364066)))
            GlobalState.대리점_패널티_콜입력시_이동비 = Val(StringTable.StringTable.GetResourceString(364096) & rs(StringTable.StringTable.GetResourceString(364102)))
        End If
        ' The reader and connection are closed before the display method copies the freshly loaded
        ' globals into the controls.
        ServerRegistry.Server01.CloseReader(conn, rs)
        Call 대리점설정_패널티표시하기_20241029()
    End Sub
    ''' <summary>
    ''' Builds the server address and name for Server12 from resource fragments. It starts from port
    ''' 1433 and switches to 5606 only when the resource-named file exists. The password and user
    ''' come from GlobalState and are not set here. The three DBconnection methods overwrite the
    ''' same GlobalState fields, so those fields reflect whichever method ran last.
    ''' </summary>
    Public Sub DBconnection_기사()
        GlobalState.I_DB오픈포트번호 = 1433

        GlobalState.S_DB오픈서버IP = ""

        Dim sql_이름 = StringTable.StringTable.GetResourceString(364132)
        Dim sql_테이블 = StringTable.StringTable.GetResourceString(364140)
        Dim sql_user = StringTable.StringTable.GetResourceString(364148)
        GlobalState.S_DB오픈서버IP = sql_이름 & sql_테이블 & sql_user

        Dim serverIP = StringTable.StringTable.GetResourceString(364158)
        Dim sql_passwd = StringTable.StringTable.GetResourceString(364170)
        Dim DB_IP = StringTable.StringTable.GetResourceString(364186)
        Dim DB_userid = StringTable.StringTable.GetResourceString(364200)
        GlobalState.S_DB오픈서버이름 = serverIP & sql_passwd & DB_IP & DB_userid

        If System.IO.File.Exists(StringTable.StringTable.GetResourceString(364210)) Then
            GlobalState.I_DB오픈포트번호 = 5606
        End If
        '포트번호 변경
        If GlobalState.S_DB오픈서버IP = "" Then
        End If

        ' The values are passed to SetServer at call time. Later calls to the other DBconnection
        ' methods change only the GlobalState copies.
        ServerRegistry.Server12.SetServer(GlobalState.S_DB오픈서버IP, GlobalState.S_DB오픈서버이름, GlobalState.S_DB오픈서버비번, GlobalState.S_DB오픈서버USER, GlobalState.I_DB오픈포트번호)
    End Sub
    ''' <summary>
    ''' Follows the same steps as DBconnection_기사 with its own resource fragments and marker file,
    ''' and registers the result on Server13.
    ''' </summary>
    Public Sub DBconnection_상점()
        GlobalState.I_DB오픈포트번호 = 1433

        GlobalState.S_DB오픈서버IP = ""

        Dim sql_이름 = StringTable.StringTable.GetResourceString(364230)
        Dim sql_테이블 = StringTable.StringTable.GetResourceString(364238)
        Dim sql_user = StringTable.StringTable.GetResourceString(364246)
        GlobalState.S_DB오픈서버IP = sql_이름 & sql_테이블 & sql_user

        Dim serverIP = StringTable.StringTable.GetResourceString(364256)
        Dim sql_passwd = StringTable.StringTable.GetResourceString(364268)
        Dim DB_IP = StringTable.StringTable.GetResourceString(364284)
        Dim DB_userid = StringTable.StringTable.GetResourceString(364298)
        GlobalState.S_DB오픈서버이름 = serverIP & sql_passwd & DB_IP & DB_userid

        If System.IO.File.Exists(StringTable.StringTable.GetResourceString(364308)) Then
            GlobalState.I_DB오픈포트번호 = 5606
        End If
        '포트번호 변경

        ServerRegistry.Server13.SetServer(GlobalState.S_DB오픈서버IP, GlobalState.S_DB오픈서버이름, GlobalState.S_DB오픈서버비번, GlobalState.S_DB오픈서버USER, GlobalState.I_DB오픈포트번호)
    End Sub
    ''' <summary>
    ''' Follows the same steps with its own resources and registers the result on Server14.
    ''' </summary>
    Public Sub DBconnection_대리점()
        GlobalState.I_DB오픈포트번호 = 1433

        GlobalState.S_DB오픈서버IP = ""

        Dim sql_이름 = StringTable.StringTable.GetResourceString(364328)
        Dim sql_테이블 = StringTable.StringTable.GetResourceString(364336)
        Dim sql_user = StringTable.StringTable.GetResourceString(364344)
        GlobalState.S_DB오픈서버IP = sql_이름 & sql_테이블 & sql_user

        Dim serverIP = StringTable.StringTable.GetResourceString(364354)
        Dim sql_passwd = StringTable.StringTable.GetResourceString(364366)
        Dim DB_IP = StringTable.StringTable.GetResourceString(364382)
        Dim DB_userid = StringTable.StringTable.GetResourceString(364396)
        GlobalState.S_DB오픈서버이름 = serverIP & sql_passwd & DB_IP & DB_userid

        If System.IO.File.Exists(StringTable.StringTable.GetResourceString(364406)) Then
            GlobalState.I_DB오픈포트번호 = 5606
        End If
        '포트번호 변경

        ServerRegistry.Server14.SetServer(GlobalState.S_DB오픈서버IP, GlobalState.S_DB오픈서버이름, GlobalState.S_DB오픈서버비번, GlobalState.S_DB오픈서버USER, GlobalState.I_DB오픈포트번호)
    End Sub
    Private Sub OnSaveDriverCertificationClick(sender As Object, e As EventArgs)
        Dim 일치여부_찾기 As Boolean
        ' DriverId of 0 means no driver has been looked up yet. The save is refused so that no
        ' update runs without a driver.
        If DriverId = 0 Then
            MsgBox("기사님 정보가 없습니다. " + vbNewLine +
                   "기사님의 정보를 조회한 다음에 수정하셔야합니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        '2022년 8월 6일
        '먼저 내용을 변수로 옮기기
        Call 기사_text자료를변수로옮기기()

        일치여부_찾기 = False
        ' The form text must already be copied into the variables by the previous call, because
        ' the change check works on those values.
        Call 기사인증_내용변경_여부파악()

        '일치하지 않는다면 정보수정을 한다.
        If CertificationInput.Trim <> "" Then
            ' The certification record is written only when CertificationInput contains something
            ' other than whitespace.
            Call 기사인증정보_수정하기_입력하기()
        End If
    End Sub
End Class
End Namespace
