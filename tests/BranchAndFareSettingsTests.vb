' Tests of the core screens of branch management, names, users, settings, fares, surcharges,
' deductions and delivery times. The screens are opened as their callers open them after a good
' login, their jobs run through their own controls, and what they leave is read back.
' Needs stubs/start-services running (the SQL Server replacement on 127.0.0.1:1433) and Xvfb.

' The helpers of these tests, as members of their base class so that they reach no other tests.
Public MustInherit Class BranchFareScreenTests
    ' The screens' database (Server01, which ServerRegistry.Database hands on to) on this machine.
    Protected Shared Sub UseLocalServer()
        DataAccess2.ServerRegistry.Server01.SetServer("127.0.0.1", "<database>", "sa", "", 1433)
    End Sub

    Protected Shared Function Sql(text As String) As Long
        UseLocalServer()
        Return DataAccess2.ServerRegistry.Server01.ExecuteSQL(text)
    End Function

    Protected Shared Function Value(text As String) As String
        UseLocalServer()
        Return DataAccess2.ServerRegistry.Server01.GetOneValue(text)
    End Function

    ' A key no other test writes.
    Protected Shared Function Unique(prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ' Runs a step of a screen, answering each message box it raises (they are modal and would wait
    ' for a click) with the given button, or closing it; gives back how many boxes there were.
    ' The texts of the boxes the last steps raised, where the toolkit keeps them.
    Protected Shared ReadOnly Messages As New List(Of String)

    Protected Shared Function CountMessages(stepToRun As Action, Optional answer As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.None) As Integer
        Dim seen As New HashSet(Of System.Windows.Forms.Form)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each open As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().ToList()
                        If open.GetType().Name <> "MessageBoxForm" OrElse Not seen.Add(open) Then Continue For
                        Dim textField = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        If textField IsNot Nothing Then Messages.Add(CStr(textField.GetValue(open)))
                        ' The toolkit's buttons carry the answers as their texts (Yes, No, OK).
                        Dim button As System.Windows.Forms.Button = open.Controls.OfType(Of System.Windows.Forms.Button)().FirstOrDefault(Function(b) answer <> System.Windows.Forms.DialogResult.None AndAlso b.Text = answer.ToString())
                        If button IsNot Nothing Then button.PerformClick() Else open.Close()
                    Next
                End Sub
            timer.Start()
            stepToRun()
            timer.Stop()
        End Using
        Return seen.Count
    End Function

    ' Runs a step as the program's message loop would: an exception that an event handler leaves
    ' goes to Application.ThreadException and the screen goes on. Gives back that exception.
    Protected Shared Function LeftByHandler(stepToRun As Action) As Exception
        Dim caught As Exception = Nothing
        Dim handler As System.Threading.ThreadExceptionEventHandler = Sub(sender, e) caught = e.Exception
        AddHandler System.Windows.Forms.Application.ThreadException, handler
        Try
            stepToRun()
        Finally
            RemoveHandler System.Windows.Forms.Application.ThreadException, handler
        End Try
        Return caught
    End Function
End Class

Public Class NameAndUserDialogTests
    Inherits BranchFareScreenTests

    <Fact>
    Public Sub TheTradeNameDialogRefusesAnEmptyNameForbiddenCharactersAndATakenNameAndLeavingSaysNoChange()
        Dim store As String = Unique("상점")
        Dim team As String = Unique("팀")
        AppGlobals.GlobalState.업체명 = store
        AppGlobals.GlobalState.DatabaseName = team
        Dim taken As String = Unique("상점")
        Assert.Equal(1L, Sql("insert into 업체정보 (조합명, 진단팀명) values ('" & store & "', '" & team & "')"))
        Assert.Equal(1L, Sql("insert into 업체정보 (조합명, 진단팀명) values ('" & taken & "', '" & team & "')"))
        Using dialog As New ZENNENO.frm_상호변경
            dialog.Show()
            For Each typed As String In {"  ", "a/b", taken}
                dialog.txt상호변경.Text = typed
                Assert.Equal(1, CountMessages(Sub() dialog.btn신청하기.PerformClick()))
                Assert.False(dialog.IsDisposed)
            Next
            ' A typed forbidden key is dropped.
            Dim key As New System.Windows.Forms.KeyPressEventArgs("'"c)
            Dim onKeyPress = GetType(System.Windows.Forms.Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onKeyPress.Invoke(dialog.txt상호변경, New Object() {key})
            Assert.Equal(Chr(0), key.KeyChar)
            AppGlobals.GlobalState.ChangeConfirmed = True
            dialog.btn나가기.PerformClick()
        End Using
        Assert.False(AppGlobals.GlobalState.ChangeConfirmed)
        Assert.Equal("0", Value("select count(*) from 신청업체 where 업체명 = '" & store & "'"))

        ' A name no other store of the team has is requested, and the dialog closes.
        Try
            Using dialog As New ZENNENO.frm_상호변경
                dialog.Show()
                dialog.txt상호변경.Text = "free name"
                Assert.Equal(0, CountMessages(Sub() dialog.btn신청하기.PerformClick()))
                Assert.True(dialog.IsDisposed)
            End Using
            Assert.Equal("free name", Value("select 변경업체명 from 신청업체 where 업체명 = '" & store & "'"))
        Finally
            Sql("delete from 신청업체 where 업체명 = '" & store & "'")
            Sql("delete from 상호변경이력 where 이전업체명 = '" & store & "'")
            Sql("delete from 업체정보 where 진단팀명 = '" & team & "'")
        End Try
    End Sub

    <Fact>
    Public Sub TheDriverNameDialogRefusesDigitsAndEmptyNamesAndLeavingSaysNoChange()
        ' A name without digits goes on to a check whose SQL is hidden (see the report).
        AppGlobals.GlobalState.G_기사_변경옵션 = 0
        AppGlobals.GlobalState.G_프로그램_찾아올_기사_이름 = "김기사"
        Using dialog As New ZENNENO.frm_기사_이름_변경
            dialog.Show()
            Assert.Equal("김기사", dialog.Lab_기사명.Text)
            Assert.True(dialog.txt_기사변경.Enabled)
            For Each typed As String In {"   ", "김기사2"}
                dialog.txt_기사변경.Text = typed
                Assert.Equal(1, CountMessages(Sub() dialog.btn신청하기.PerformClick()))
                Assert.False(dialog.P_기사_변경확인.Visible)
            Next
            AppGlobals.GlobalState.G_기사_변경여부 = True
            dialog.btn나가기.PerformClick()
            Assert.True(dialog.IsDisposed)
        End Using
        Assert.False(AppGlobals.GlobalState.G_기사_변경여부)
    End Sub

    <Fact>
    Public Sub TheBranchNameDialogAsksForANameAndLeavingSaysNoChange()
        AppGlobals.GlobalState.ApprovalState = 0
        AppGlobals.GlobalState.RenameDealerName = "본점"
        Using dialog As New ZENNENO.frm_대리점_이름_변경
            dialog.Show()
            Assert.Equal("본점", dialog.DealerNameLabel.Text)
            Assert.True(dialog.NameTextBox.Enabled)
            dialog.NameTextBox.Text = " "
            Assert.Equal(1, CountMessages(Sub() dialog.SubmitButton.PerformClick()))
            Assert.False(dialog.ConfirmPanel.Visible)
            AppGlobals.GlobalState.RenameConfirmed = True
            dialog.btn나가기.PerformClick()
            Assert.True(dialog.IsDisposed)
        End Using
        Assert.False(AppGlobals.GlobalState.RenameConfirmed)
    End Sub

    <Fact>
    Public Sub ThePermissionDialogReadsTheUsersRightsForTheAgency()
        Dim agency As String = Unique("대리점")
        AppGlobals.GlobalState.DatabaseName = agency
        Assert.Equal(1L, Sql("insert into 대리점관리 (거래처코드, 정보사용자ID, 정보사용자PASS, 대리점_사용여부, 로그인사용여부, 관리자사용여부, 서비스사용여부, 통계사용여부, 상세하부권한사용, 보험권한사용) values ('" & agency & "', 'kim', 'pw1', 1, 1, 0, 1, 0, 1, 0)"))
        Using dialog As New ZENNENO.FRM_대리점권한설정_사용자입력
            dialog.ID.Text = ""
            dialog.P1.Text = ""
            dialog.Show()
            dialog.txt_사용자명.Text = "kim"
            dialog.txt_사용자PASS.Text = "pw1"
            dialog.Btn_설정확인.PerformClick()
            Assert.True(dialog.IsDisposed)
        End Using
        Assert.Equal(1, AppGlobals.GlobalState.대리점_사용여부)
        Assert.Equal(1, AppGlobals.GlobalState.로그인사용여부)
        Assert.Equal(0, AppGlobals.GlobalState.관리자사용여부)
        Assert.Equal(1, AppGlobals.GlobalState.서비스사용여부)
        Assert.Equal(1, AppGlobals.GlobalState.상세하부권한사용)
        Assert.Equal("kim", AppGlobals.GlobalState.정보사용자명)
        Assert.Equal("pw1", AppGlobals.GlobalState.정보사용자PASS)
    End Sub

    <Fact>
    Public Sub ThePermissionDialogGrantsNothingForAWrongPasswordOrEmptyFieldsOrAPasswordNoUserHas()
        Dim agency As String = Unique("대리점")
        AppGlobals.GlobalState.DatabaseName = agency
        Sql("insert into 대리점관리 (거래처코드, 정보사용자ID, 정보사용자PASS, 대리점_사용여부, 로그인사용여부, 관리자사용여부, 서비스사용여부, 통계사용여부, 상세하부권한사용, 보험권한사용) values ('" & agency & "', 'kim', 'pw1', 1, 1, 1, 1, 1, 1, 1)")
        Using dialog As New ZENNENO.FRM_대리점권한설정_사용자입력
            dialog.Show()
            Assert.Equal(1, CountMessages(Sub() dialog.Btn_설정확인.PerformClick()))
            Assert.False(dialog.IsDisposed)
            dialog.txt_사용자명.Text = "kim"
            dialog.txt_사용자PASS.Text = "wrong"
            dialog.Btn_설정확인.PerformClick()
        End Using
        Assert.Equal(0, AppGlobals.GlobalState.로그인사용여부)
        Assert.Equal("", AppGlobals.GlobalState.정보사용자명)

        ' The master password is the program's setting (MasterPassword in App.config), not a literal
        ' of the program; the tests' host has no such setting, so 1905 is a password no user has.
        Using dialog As New ZENNENO.FRM_대리점권한설정_사용자입력
            dialog.Show()
            dialog.txt_사용자명.Text = "anyone"
            dialog.txt_사용자PASS.Text = "1905"
            dialog.Btn_설정확인.PerformClick()
        End Using
        Assert.Equal(0, AppGlobals.GlobalState.로그인사용여부)
        Assert.Equal(0, AppGlobals.GlobalState.통계사용여부)
        Assert.Equal(0, AppGlobals.GlobalState.대리점_사용여부)
        Assert.Equal(0, AppGlobals.GlobalState.기장착권한사용)

        ' A wrong password leaves the fitting rights at none, with no message.
        Using dialog As New ZENNENO.FRM_대리점권한설정_사용자입력
            dialog.Show()
            dialog.txt_사용자명.Text = "kim"
            dialog.txt_사용자PASS.Text = "wrong"
            Assert.Equal(0, CountMessages(Sub() dialog.Btn_설정확인.PerformClick()))
        End Using
        Assert.Equal(0, AppGlobals.GlobalState.기장착권한사용)
    End Sub

    <Fact>
    Public Sub ThePasswordDialogHandsTheTypedPasswordOnWhenEnterIsPressed()
        AppGlobals.GlobalState.암호오류횟수 = 0
        AppGlobals.GlobalState.작업암호 = ""
        Using dialog As New ZENNENO.frm_사용자암호입력
            dialog.Show()
            Assert.Equal("암호를 입력하세요", dialog.Lab_암호입력하세요.Text)
            dialog.txt암호.Text = "s3cret"
            Dim onKeyPress = GetType(System.Windows.Forms.Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onKeyPress.Invoke(dialog.txt암호, New Object() {New System.Windows.Forms.KeyPressEventArgs(ChrW(13))})
            Assert.True(dialog.IsDisposed)
        End Using
        Assert.Equal("s3cret", AppGlobals.GlobalState.작업암호)

        ' From the third failed try on, the dialog asks the user to call the control room.
        AppGlobals.GlobalState.암호오류횟수 = 3
        AppGlobals.GlobalState.인증횟수 = 2
        Using dialog As New ZENNENO.frm_사용자암호입력
            dialog.Show()
            Assert.Equal("통제실로 문의 바랍니다", dialog.Lab_암호입력하세요.Text)
            Assert.Equal("(2사용자인원,중복인증없습니다)", dialog.lab처리상점갯수.Text)
            dialog.txt암호.Text = "x"
            dialog.Button1.PerformClick()
        End Using
        Assert.Equal("x", AppGlobals.GlobalState.작업암호)
        AppGlobals.GlobalState.암호오류횟수 = 0
        AppGlobals.GlobalState.인증횟수 = 0
    End Sub

    <Fact>
    Public Sub ThePasswordChangeDialogStoresTheHashAndTheNewPassword()
        ' The dialog ends by writing the user fields to a file whose name is hidden (empty), which
        ' throws after both updates are written.
        Dim user As String = Unique("user")
        AppGlobals.GlobalState.DatabaseName = user
        AppGlobals.GlobalState.PUB_pw = "old-pass"
        AppGlobals.GlobalState.status_암호변경 = 1
        Assert.Equal(1L, Sql("insert into ACCOUNTS (USERID, USERPW, BP_USERPW) values ('" & user & "', 'old-pass', '')"))
        Using dialog As New ZENNENO.Frm_1_암호변경_2021
            dialog.Show()
            dialog.TXT_기존암호.Text = "old-pass"
            dialog.TXT_변경암호.Text = "abcd1234!{x"
            dialog.TXT_변경확인.Text = "abcd1234!{x"
            CountMessages(Sub() Record.Exception(Sub() dialog.Btn_암호변경저장.PerformClick()))
        End Using
        Assert.Equal("abcd1234!{x", Value("select USERPW from ACCOUNTS where USERID = '" & user & "'"))
        Assert.Equal(AppGlobals.GlobalState.PUB_new_UserPW, Value("select BP_USERPW from ACCOUNTS where USERID = '" & user & "'"))
        Assert.NotEqual("", AppGlobals.GlobalState.PUB_new_UserPW)
        Assert.Equal("암호변경", AppGlobals.GlobalState.PUB_작업프로그램)
    End Sub

    <Fact>
    Public Sub ThePasswordChangeDialogRefusesAWrongOldPasswordAShortOneOneWithoutADigitAndAMismatch()
        Dim user As String = Unique("user")
        AppGlobals.GlobalState.DatabaseName = user
        AppGlobals.GlobalState.PUB_pw = "old-pass"
        Sql("insert into ACCOUNTS (USERID, USERPW, BP_USERPW) values ('" & user & "', 'old-pass', '')")
        Using dialog As New ZENNENO.Frm_1_암호변경_2021
            dialog.Show()
            For Each attempt As String() In {
                    New String() {"wrong", "abcd1234!{x", "abcd1234!{x"},
                    New String() {"old-pass", "ab1!{", "ab1!{"},
                    New String() {"old-pass", "abcdefgh!{x", "abcdefgh!{x"},
                    New String() {"old-pass", "abcd1234!{x", "abcd1234!{y"}}
                dialog.TXT_기존암호.Text = attempt(0)
                dialog.TXT_변경암호.Text = attempt(1)
                dialog.TXT_변경확인.Text = attempt(2)
                Assert.Equal(1, CountMessages(Sub() dialog.Btn_암호변경저장.PerformClick()))
                Assert.False(dialog.IsDisposed)
            Next
        End Using
        Assert.Equal("old-pass", Value("select USERPW from ACCOUNTS where USERID = '" & user & "'"))
    End Sub

    <Fact>
    Public Sub TheSettingsFormHandsTheEnteredSettingsOnAndCloses()
        ' The account and contact reach the Clients row only for the store type "외식", which the
        ' type list (음식점, 학교, 기업전용; a drop-down list) never holds: see the report.
        AppGlobals.GlobalState.DatabaseName = Unique("client")
        AppGlobals.GlobalState.StoreId = 0
        Using form As New ZENNENO.frm_환경설정
            form.Show()
            form.UserNameTextBox.Text = "operator"
            form.DefaultPhoneNumberTextBox.Text = "0212345678"
            form.RememberPasswordCheckBox.Checked = True
            form.SoundAlertCheckBox.Checked = True
            form.CallTimeSyncCheckBox.Checked = True
            CountMessages(Sub() form.SaveButton.PerformClick())
            Assert.True(form.IsDisposed)
        End Using
        Assert.Equal("operator", AppGlobals.GlobalState.CurrentUser)
        Assert.Equal("0212345678", AppGlobals.GlobalState.DefaultPhoneNumber)
        Assert.Equal(1, AppGlobals.GlobalState.CallerIdEnabled)
        Assert.Equal(1, AppGlobals.GlobalState.SoundOption)
        Assert.Equal(1, AppGlobals.GlobalState.CallTimeSync)

        ' Without caller ID the typed number gives way to individual settings.
        Using form As New ZENNENO.frm_환경설정
            form.Show()
            form.DefaultPhoneNumberTextBox.Text = "0212345678"
            form.RememberPasswordCheckBox.Checked = False
            form.SilentCheckBox.Checked = True
            CountMessages(Sub() form.SaveButton.PerformClick())
        End Using
        Assert.Equal("개별설정", AppGlobals.GlobalState.DefaultPhoneNumber)
        Assert.Equal(0, AppGlobals.GlobalState.SoundOption)
    End Sub

    <Fact>
    Public Sub TheSettingsFormSavesNothingWithoutADefaultPhoneNumber()
        AppGlobals.GlobalState.CurrentUser = "before"
        Using form As New ZENNENO.frm_환경설정
            form.Show()
            form.UserNameTextBox.Text = "after"
            form.DefaultPhoneNumberTextBox.Text = ""
            Assert.Equal(1, CountMessages(Sub() form.SaveButton.PerformClick()))
            Assert.False(form.IsDisposed)
        End Using
        Assert.NotEqual("after", AppGlobals.GlobalState.CurrentUser)
    End Sub

    <Fact>
    Public Sub TheSettingsFormSavesARestaurantsEditedDeliveryHoursForThisClientOnly()
        Dim client As String = Unique("client"), other As String = Unique("client")
        AppGlobals.GlobalState.DatabaseName = client
        AppGlobals.GlobalState.StoreId = 0
        AppGlobals.GlobalState.DeliveryTimeEnabled = 1
        Dim hours As String = "select cast(DeliveryTimeAvailable as varchar(5)) + '|' + cast(DeliveryTimeFrom_Hour as varchar(5)) + '|' + cast(DeliveryTimeTo_Hour as varchar(5)) + '|' + cast(DeliveryTimeTo_Min as varchar(5)) from BasicSettings where ClientCode = '"
        Try
            For Each code As String In {client, other}
                Assert.Equal(1L, Sql("insert into BasicSettings (ClientCode, DeliveryTimeAvailable, DeliveryTimeFrom_Hour, DeliveryTimeFrom_Min, DeliveryTimeTo_Hour, DeliveryTimeTo_Min, Delivery_OperationTime) values ('" & code & "', 0, 7, 0, 5, 59, 1)"))
            Next
            Using form As New ZENNENO.frm_환경설정
                form.Show()
                form.TypeComboBox.SelectedItem = "음식점"
                form.DeliveryTimeCheckBox.Checked = True
                form.StartHourNumeric.Value = 9
                form.EndHourNumeric.Value = 22
                form.EndMinuteNumeric.Value = 30
                form.DefaultPhoneNumberTextBox.Text = "0212345678"
                CountMessages(Sub() form.SaveButton.PerformClick())
            End Using
            Assert.Equal("1|9|22|30", Value(hours & client & "'"))
            Assert.Equal("0|7|5|59", Value(hours & other & "'"))
        Finally
            AppGlobals.GlobalState.DeliveryTimeEnabled = 0
            Sql("delete from BasicSettings where ClientCode in ('" & client & "', '" & other & "')")
        End Try
    End Sub

    <Fact>
    Public Sub TheAdminContactsFormListsTheShopsContactsAndSavesAnEditedPhone_KeepingTheEmails()
        Dim shop As Integer = New Random().Next(100000, 900000000)
        AppGlobals.GlobalState.DatabaseName = CStr(shop)
        Assert.Equal(1L, Sql("insert into T_관리자 (SHOP코드, 성명, 전화번호, EMAIL) values (" & shop & ", '박', '010', 'park@example.com')"))
        Try
            Using form As New ZENNENO.Frm_E_관리자정보
                form.Show()
                Assert.Equal("박", CStr(form.GridContacts.Rows(0).Cells(0).Value))
                form.GridContacts.Rows(0).Cells(1).Value = "0212345678"
                Assert.Equal(1, CountMessages(Sub() form.BtnSave.PerformClick()))
                Assert.True(form.IsDisposed)
            End Using
            Assert.Equal("0212345678", Value("select 전화번호 from T_관리자 where SHOP코드 = " & shop & " and 성명 = '박'"))
            Assert.Equal("park@example.com", Value("select EMAIL from T_관리자 where SHOP코드 = " & shop))
        Finally
            Sql("delete from T_관리자 where SHOP코드 = " & shop)
        End Try
    End Sub
End Class

Public Class FareAndDeliverySettingsTests
    Inherits BranchFareScreenTests

    <Fact>
    Public Sub TheForcedDispatchSettingsHandTheSimpleViewChoiceOnAndCancelTurnsThePopupOff()
        AppGlobals.GlobalState.gb_15종차이ALLMSG지점별_간편화면_비교화면_여부 = False
        Using form As New ZENNENO.frm_강제배차설정화면
            form.Show()
            Assert.False(form.chk강제배차간편화면.Checked)
            form.chk강제배차간편화면.Checked = True
            form.btn강제배차설정저장.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
        Assert.True(AppGlobals.GlobalState.gb_15종차이ALLMSG지점별_간편화면_비교화면_여부)
        Assert.True(AppGlobals.GlobalState.gb_15종차이리스트_첫번째_팝업화면_여부)

        Using form As New ZENNENO.frm_강제배차설정화면
            form.Show()
            Assert.True(form.chk강제배차간편화면.Checked)
            form.chk강제배차간편화면.Checked = False
            form.btn강제배차설정취소.PerformClick()
        End Using
        Assert.False(AppGlobals.GlobalState.gb_15종차이리스트_첫번째_팝업화면_여부)
        Assert.True(AppGlobals.GlobalState.gb_15종차이ALLMSG지점별_간편화면_비교화면_여부)
    End Sub

    <Fact>
    Public Sub TheDistanceFareBreakdownChargesEachStartedExtraStep()
        ' Base 3000 for 2 km; beyond that 500 for each started 2 km: 5 km is 3 km over, two steps.
        AppGlobals.GlobalState.payManWon = 3000
        AppGlobals.GlobalState.selKM = 2
        AppGlobals.GlobalState.addKM = 2
        AppGlobals.GlobalState.addKMSet = 1
        AppGlobals.GlobalState.addManWon = 500
        AppGlobals.GlobalState.maxDist = 5
        AppGlobals.GlobalState.isOverWr = False
        Using form As New ZENNENO.frm_거리요금설정내용
            form.Show()
            Assert.Equal("3000", form.num기본요금1.Text.Replace(",", ""))
            Assert.Equal("3", form.num초과거리표시.Text)
            Assert.Equal("1000", form.num초과요금.Text.Replace(",", ""))
            Assert.Equal("0", form.num추가요금2.Text)
            form.btn확인.PerformClick()
            Assert.True(form.IsDisposed)
        End Using

        ' Without an extra-distance setting no excess is shown.
        AppGlobals.GlobalState.addKMSet = 0
        Using form As New ZENNENO.frm_거리요금설정내용
            form.Show()
            Assert.Equal("", form.num초과요금.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheStoreDelaySettingsShowEachStoresDelay()
        ' The screen's save (Button1) ends in RecordLoader.ExportAllRows, which never returns while
        ' its SQL is hidden (see the report), so only the listing is run here.
        Dim seller As String = Unique("seller")
        AppGlobals.GlobalState.DatabaseName = seller
        Dim recs As Integer() = {New Random().Next(100000, 300000000), New Random().Next(300000001, 600000000), New Random().Next(600000001, 900000000)}
        Sql("insert into DeliveryDelayItem (SellerCode, REC, 사용, 지연시간, 변경프로그램) values ('" & seller & "', " & recs(0) & ", 1, 0, '')")
        Sql("insert into DeliveryDelayItem (SellerCode, REC, 사용, 지연시간, 변경프로그램) values ('" & seller & "', " & recs(1) & ", 1, 15, '')")
        Sql("insert into DeliveryDelayItem (SellerCode, REC, 사용, 지연시간, 변경프로그램) values ('" & seller & "', " & recs(2) & ", 1, 100, '')")
        Assert.Equal(1L, Sql("insert into Client (SangHosil, REC, 관리업소) values ('" & seller & "', " & recs(0) & ", 1)"))
        Using form As New ZENNENO.frm_0_설정_상점별배달지연설정
            ' Load ends reading the status code through hidden SQL: Long.Parse of an empty text.
            Assert.IsType(Of FormatException)(LeftByHandler(Sub() form.Show()))
            Assert.Equal("해제 ", form.cmb설정시간.Text)
            Dim shown As List(Of String) = form.Dbg업체테이블.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(r) CStr(r.Cells("지연시간").Value)).OrderBy(Function(t) t).ToList()
            Assert.Equal(New String() {"100분 ", "15분  ", "해제 "}, shown)
            Assert.Equal(System.Drawing.Color.White, form.Dbg업체테이블.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().First(Function(r) CStr(r.Cells("지연시간").Value) = "해제 ").Cells(1).Style.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub TheStoreDelaySettingsSaveTheChosenDelayOfTheTickedStoreAndClose()
        ' The save ends in RecordLoader.ExportAllRows, whose reader does not open while its SQL is
        ' hidden; the save still returns and the screen closes.
        Dim seller As String = Unique("seller")
        AppGlobals.GlobalState.DatabaseName = seller
        Dim rec As Integer = New Random().Next(100000, 900000000)
        Try
            Sql("insert into DeliveryDelayItem (SellerCode, REC, 사용, 지연시간, 변경프로그램) values ('" & seller & "', " & rec & ", 1, 0, '')")
            Assert.Equal(1L, Sql("insert into Client (SangHosil, REC, 관리업소) values ('" & seller & "', " & rec & ", 1)"))
            Using form As New ZENNENO.frm_0_설정_상점별배달지연설정
                LeftByHandler(Sub() form.Show())
                form.Dbg업체테이블.Rows(0).Cells(0).Value = True
                form.cmb설정시간.Text = "15분"
                form.Button1.PerformClick()
                Assert.True(form.IsDisposed)
            End Using
            Assert.Equal("15", Value("select 지연시간 from DeliveryDelayItem where SellerCode = '" & seller & "'"))
        Finally
            Sql("delete from DeliveryDelayItem where SellerCode = '" & seller & "'")
            Sql("delete from Client where SangHosil = '" & seller & "'")
        End Try
    End Sub

    <Fact>
    Public Sub TheDriverDeliveryHoursShowAsHoursAndMinutesAndTheTickedDriversGetTheNewHours()
        ' The read names the agency's view p_v_BONSA_기사 followed by DatabaseName and the write its
        ' base name; with an empty DatabaseName both are the one table.
        Dim recno As Integer = New Random().Next(100000, 900000000)
        AppGlobals.GlobalState.DatabaseName = ""
        Assert.Equal(1L, Sql("insert into p_v_BONSA_기사 (RECNO, 기사_성명, 기사_휴대전화, 기사_업무시간) values (" & recno & ", '시간기사" & recno & "', '010-1', '10000230')"))
        Using form As New ZENNENO.Frm_0_설정_1_기사배달시간일괄설정
            form.Show()
            Dim row As System.Windows.Forms.DataGridViewRow = form.dbg_기사.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().First(Function(r) CStr(r.Cells("RECNO").Value) = CStr(recno))
            Assert.Equal("10:00~02:30", CStr(row.Cells(2).Value))
            form.dbg_기사.ClearSelection()
            row.Cells(0).Value = True
            form.N_기사_근무시작시.Value = 9
            form.N_기사_근무시작분.Value = 5
            form.N_기사_근무종료시.Value = 23
            form.N_기사_근무종료분.Value = 0
            form.btn_변경.PerformClick()
        End Using
        Assert.Equal("09052300", Value("select 기사_업무시간 from p_v_BONSA_기사 where RECNO = " & recno))
        Assert.True(AppGlobals.GlobalState.gblnChange)
    End Sub

    <Fact>
    Public Sub TheDriverDeliveryHoursOfADriverWithoutStoredHoursShowAsZeroOnAClick()
        Dim recno As Integer = New Random().Next(100000, 900000000)
        AppGlobals.GlobalState.DatabaseName = ""
        Assert.Equal(1L, Sql("insert into p_v_BONSA_기사 (RECNO, 기사_성명, 기사_휴대전화, 기사_업무시간) values (" & recno & ", '시간기사" & recno & "', '010-1', '')"))
        Try
            Using form As New ZENNENO.Frm_0_설정_1_기사배달시간일괄설정
                form.Show()
                Dim row As System.Windows.Forms.DataGridViewRow = form.dbg_기사.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().First(Function(r) CStr(r.Cells("RECNO").Value) = CStr(recno))
                form.N_기사_근무시작시.Value = 9
                form.N_기사_근무종료분.Value = 30
                Dim onCellClick = GetType(System.Windows.Forms.DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                onCellClick.Invoke(form.dbg_기사, New Object() {New System.Windows.Forms.DataGridViewCellEventArgs(1, row.Index)})
                Assert.Equal(0D, form.N_기사_근무시작시.Value)
                Assert.Equal(0D, form.N_기사_근무종료분.Value)
            End Using
        Finally
            Sql("delete from p_v_BONSA_기사 where RECNO = " & recno)
        End Try
    End Sub

    <Fact>
    Public Sub ThePackagingSettingsWriteOnlyTheStoresWhoseChoiceChanged()
        ' The list reads 셋팅단말_포장완료 followed by DatabaseName (its condition is hidden).
        Dim recno As Integer = New Random().Next(100000, 900000000)
        AppGlobals.GlobalState.DatabaseName = ""
        Assert.Equal(1L, Sql("insert into 셋팅단말_포장완료 (recno, 업체명, 업체코드, 포장사용, 픽업사용) values (" & recno & ", '포장상점', 'S1', 0, 1)"))
        Using form As New ZENNENO.Frm_0_설정_2포장완료_상점별설정
            form.Show()
            Dim row As System.Windows.Forms.DataGridViewRow = form.dbg_상점.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().First(Function(r) CStr(r.Cells("RECNO").Value) = CStr(recno))
            Assert.Equal("포장상점", CStr(row.Cells("포장_상호").Value))
            Assert.False(CBool(row.Cells("포장_사용").Value))
            Assert.True(CBool(row.Cells("픽업_사용").Value))
            row.Cells("포장_사용").Value = True
            CountMessages(Sub() form.Btn_변경저장.PerformClick())
        End Using
        Assert.Equal("1", Value("select 포장사용 from 셋팅단말_포장완료 where recno = " & recno))
        Assert.Equal("1", Value("select 픽업사용 from 셋팅단말_포장완료 where recno = " & recno))
    End Sub

    <Fact>
    Public Sub TheGroupDelaySettingsRecordTheNewDelaysOfTheTickedGroupsOnly()
        Dim key As String = Unique("key")
        AppGlobals.GlobalState.DatabaseName = key
        Assert.Equal(1L, Sql("insert into 그룹콜환경설정 (가맹점키, 그룹명) values ('" & key & "', '가그룹')"))
        Assert.Equal(1L, Sql("insert into 그룹콜환경설정 (가맹점키, 그룹명) values ('" & key & "', '나그룹')"))
        Using form As New ZENNENO.Frm_0_설정_그룹별_콜표시_지연시간설정
            form.Show()
            Assert.Equal(2, form.GroupSettingGrid.RowCount)
            Dim rowOf = Function(name As String) form.GroupSettingGrid.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = name)
            Assert.Equal("0", CStr(rowOf("가그룹").Cells(2).Value))
            rowOf("가그룹").Cells(0).Value = True
            rowOf("나그룹").Cells(0).Value = False
            form.GroupCallDelayInput.TextNoComma = "30"
            form.GroupCallbackDelayInput.TextNoComma = "10"
            Messages.Clear()
            Assert.Equal(1, CountMessages(Sub() form.ChangeButton.PerformClick()))
            Assert.Equal("변경 O.K", Messages.Single())
            Assert.Equal("30", CStr(rowOf("가그룹").Cells(2).Value))
            Assert.Equal("10", CStr(rowOf("가그룹").Cells(3).Value))
            Assert.Equal("0", CStr(rowOf("나그룹").Cells(2).Value))

            ' The same delays again change nothing and say nothing.
            rowOf("가그룹").Cells(0).Value = True
            form.GroupCallDelayInput.TextNoComma = "30"
            form.GroupCallbackDelayInput.TextNoComma = "10"
            Assert.Equal(0, CountMessages(Sub() form.ChangeButton.PerformClick()))
        End Using
        Assert.Equal("1", Value("select count(*) from 그룹지연시간설정 where 가맹점키 = '" & key & "'"))
        Assert.Equal("30", Value("select 콜표시지연시간 from 그룹지연시간설정 where 가맹점키 = '" & key & "' and 그룹명칭 = '가그룹'"))
    End Sub

    <Fact>
    Public Sub TheBulkDeductionChangeWritesTheNewAmountsToTheTickedDrivers()
        Dim recno As Integer = New Random().Next(100000, 900000000)
        AppGlobals.GlobalState.DatabaseName = "agency"
        AppGlobals.GlobalState.gb공통관리자변경정보 = False
        Assert.Equal(1L, Sql("insert into 기사정보 (Recno, 본사, 그룹명, 대리점명, 대리점코드, 기사_성명, 기사_실소속사, 기사_콜비계산유형, 기사_콜비자동차감금액, 기사_일차감금액) values (" & recno & ", '', '', '', 0, '차감기사" & recno & "', '', '0', '300', 0)"))
        Using form As New ZENNENO.Frm_0_설정_콜차감_일괄변경
            form.Show()
            Dim row As System.Windows.Forms.DataGridViewRow = form.DriverGrid.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().First(Function(r) CStr(r.Cells("RECNO").Value) = CStr(recno))
            Assert.Equal("차감기사" & recno, CStr(row.Cells(1).Value))
            Assert.Equal("300", CStr(row.Cells(2).Value))
            row.Cells(0).Value = True
            form.PerCallDeductionInput.TextNoComma = "450"
            form.DailyDeductionInput.TextNoComma = "2000"
            form.DeductionTypeCombo.Text = "01 : 콜비2"
            Messages.Clear()
            CountMessages(Sub() form.ChangeButton.PerformClick(), System.Windows.Forms.DialogResult.Yes)
            Assert.Contains("콜당차감 : 450", Messages.First())
            Assert.Equal("콜 차감금액 일괄변경 완료 하였습니다.", Messages.Last())
            Assert.True(form.IsDisposed)
        End Using
        Assert.Equal("450", Value("select 기사_콜비자동차감금액 from 기사정보 where Recno = " & recno))
        Assert.Equal("1", Value("select 기사_콜비계산유형 from 기사정보 where Recno = " & recno))
        Assert.Equal("2000", Value("select 기사_일차감금액 from 기사정보 where Recno = " & recno))
        Assert.True(AppGlobals.GlobalState.gb공통관리자변경정보)
    End Sub

    ' The ARS area settings (frm_A_ARS지역설정Bxx) open on the agency's areas by code, and read its
    ' shops (상점정보) without a message.
    <Fact>
    Public Sub TheArsAreaSettingsListTheAgencysAreasByCode()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into ARS지역설정 (CODE, AREA, PRICE, 대리점명, 업종명) values (11, @p0, '3000', @p1, @p1)", "역삼동", agency)
        Exec("insert into ARS지역설정 (CODE, AREA, PRICE, 대리점명, 업종명) values (10, @p0, '2500', @p1, @p1)", "삼성동", agency)
        Dim form As ZENNENO.frm_A_ARS지역설정Bxx = DefaultInstance(Of ZENNENO.frm_A_ARS지역설정Bxx)()
        Try
            Assert.Equal(0, Answering(System.Windows.Forms.DialogResult.OK, Sub() form.Show()))
            Assert.Equal({"10 삼성동 2500", "11 역삼동 3000"}, GridText(form.RegionGrid).Select(Function(r) String.Join(" ", r.Take(3))).ToArray())

            ' A shop's area, picked in the shop's list, is deleted from the table that list shows.
            Exec("insert into ARS지역설정 (CODE, AREA, PRICE, 대리점명, 업종명) values (12, @p0, '3500', @p1, @p2)", "대치동", agency, "Shop " & agency)
            form.ShopNameComboBox.Items.Add("Shop " & agency)
            form.ShopNameComboBox.SelectedItem = "Shop " & agency
            Assert.Equal("Shop " & agency, form.ShopNameComboBox.Text)
            form.ReloadButton.PerformClick()
            Assert.Equal({"12 대치동 3500"}, GridText(form.ShopRegionGrid).Select(Function(r) String.Join(" ", r.Take(3))).ToArray())
            form.ShopRegionGrid.Rows(0).Selected = True
            Assert.Equal(1, Answering(System.Windows.Forms.DialogResult.Yes, Sub() form.ShopRegionDeleteButton.PerformClick()))
            Assert.Empty(GridText(form.ShopRegionGrid))
            Assert.Equal(0, Rows("select * from ARS지역설정 where 업종명 = @p0", "Shop " & agency).Rows.Count)
        Finally
            form.Dispose()
            Exec("delete from ARS지역설정 where 대리점명 = @p0", agency)
        End Try
    End Sub
End Class

Public Class BranchAndFareScreenJobTests
    Inherits BranchFareScreenTests

    <Fact>
    Public Sub TheAgencyDriverStoreSettingsPageIsTitledForTheMenuLevelAndCloses()
        ' The page itself comes from the web service that the WebPageUrl setting names (none here).
        For Each level As Object() In {New Object() {0, "가맹점 설정"}, New Object() {1, "가맹점 확인"}, New Object() {2, "기사 설정"}}
            AppGlobals.GlobalState.V_메뉴_로그인_사용자 = CInt(level(0))
            Using form As New ZENNENO.Frm_1_설정_대리점_기사_상점
                form.Show()
                System.Windows.Forms.Application.DoEvents()
                Assert.Equal(CStr(level(1)), form.Text)
                Assert.Equal("대리점 상점명", form.TitleLabel.Text)
                Assert.True(form.PageBrowser.Visible)
                form.CloseButton.PerformClick()
                Assert.True(form.IsDisposed)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub TheArrivalTimeSettingsListTheAgencysStoresInUseByArrivalTime()
        Dim store As Integer = New Random().Next(100000, 900000000)
        AppGlobals.GlobalState.DatabaseName = CStr(store)
        AppGlobals.GlobalState.멀티점포 = False
        Sql("insert into StoreDeliverCtrl (StoreID, StoreNm, Deliver, UseYn) values (" & store & ", '늦은상점', 14, 1)")
        Sql("insert into StoreDeliverCtrl (StoreID, StoreNm, Deliver, UseYn) values (" & store & ", '이른상점', 11, 1)")
        Sql("insert into StoreDeliverCtrl (StoreID, StoreNm, Deliver, UseYn) values (" & store & ", '쉬는상점', 12, 0)")
        Sql("insert into Order_ (StoreID) values (" & store & ")")
        Sql("insert into Order_ (StoreID) values (" & store & ")")
        Using form As New ZENNENO.frm_0_설정_배달도착시간설정
            form.Show()
            Assert.Equal(store & "   배달도착시간 설정", form.Text)
            Assert.Equal(New String() {"이른상점", "늦은상점"}, form.StoreGrid.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(r) CStr(r.Cells("가맹점명").Value)).ToArray())
            Assert.Equal("11", CStr(form.StoreGrid.Rows(0).Cells("배달도착시간").Value))
            Assert.False(form.StoreGrid.Columns("StoreID").Visible)
            ' A store without orders is listed too.
            Sql("delete from Order_ where StoreID = " & store)
            form.등록업체읽기()
            Assert.Equal(New String() {"이른상점", "늦은상점"}, form.StoreGrid.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(r) CStr(r.Cells("가맹점명").Value)).ToArray())
            form.ExitButton.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
        Sql("delete from StoreDeliverCtrl where StoreID = " & store)
    End Sub

    <Fact>
    Public Sub TheBranchSurchargeSettingsListTheBranchsOtherAgenciesAndTickThemAll()
        ' The list's query names only the agency; showing the agencies' settings then reads columns
        ' that it does not give (see the report).
        Dim branch As String = Unique("지사")
        AppGlobals.GlobalState.BranchOfficeName = branch
        AppGlobals.GlobalState.DatabaseName = branch & "본점"
        For Each agency As String In {branch & "본점", branch & "가", branch & "나"}
            Sql("insert into 사무실테이블 (지사, 대리점) values ('" & branch & "', '" & agency & "')")
        Next
        Using form As New ZENNENO.Frm_0_설정_거리_타사콜_즉시할증_할증모드_대리점일괄_설정
            Assert.IsType(Of ArgumentException)(Record.Exception(Sub() form.Show()))
            Assert.Equal(2, form.DBG_대리점설정.RowCount)
            form.CHK_대리점선택.Checked = True
            Dim onMouseClick = GetType(System.Windows.Forms.Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onMouseClick.Invoke(form.CHK_대리점선택, New Object() {New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 5, 5, 0)})
            Assert.True(form.DBG_대리점설정.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().All(Function(r) CBool(r.Cells(0).Value)))
            ' Answering no to the question cancels the save.
            Messages.Clear()
            Assert.Equal(2, CountMessages(Sub() form.BTN공유설정저장.PerformClick(), System.Windows.Forms.DialogResult.No))
            Assert.Equal("대리점 설정적용을 취소합니다.", Messages.Last())
            form.btn공유설정닫기.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub TheNonMemberStoreDeductionsListTheStoresAndSaveTheTickedOnesSettings()
        Dim agency As String = Unique("비회원")
        AppGlobals.GlobalState.DatabaseName = agency
        AppGlobals.GlobalState.CurrentUser = "u1"
        Dim rec As Integer = New Random().Next(100000, 900000000)
        Sql("insert into SANGDONG_TABLE (O_REC_NO, O_1_상점명, O_11_사업장코드, O_13_지사사업장코드, O_25_화면상데이터표시, O_31_지사상점여부, O_51_기사_비회원_배차여부, O_129_콜당차감금액, O_130_특정그룹_차감사용, O_131_콜당차감_퍼센트적용, O_132_그룹분류명) values (" & rec & ", '나상점', '" & agency & "', '" & agency & "', 1, '상점', 3, 500, 1, 0, '가그룹')")
        Sql("insert into SANGDONG_TABLE (O_REC_NO, O_1_상점명, O_11_사업장코드, O_13_지사사업장코드, O_25_화면상데이터표시, O_31_지사상점여부, O_51_기사_비회원_배차여부, O_129_콜당차감금액, O_130_특정그룹_차감사용, O_131_콜당차감_퍼센트적용, O_132_그룹분류명) values (" & rec + 1 & ", '가상점', '" & agency & "', '" & agency & "', 1, '상점', 4, 0, 0, 0, '')")
        Sql("insert into SANGDONG_TABLE (O_REC_NO, O_1_상점명, O_11_사업장코드, O_13_지사사업장코드, O_25_화면상데이터표시, O_31_지사상점여부, O_51_기사_비회원_배차여부, O_129_콜당차감금액, O_130_특정그룹_차감사용, O_131_콜당차감_퍼센트적용, O_132_그룹분류명) values (" & rec + 2 & ", '회원상점', '" & agency & "', '" & agency & "', 1, '상점', 1, 0, 0, 0, '')")
        Using form As New ZENNENO.frm_13_비회원_상점별_콜당차감설정_2024
            form.Show()
            Assert.Equal(New String() {"가상점", "나상점"}, form.DBG_상점명.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(r) CStr(r.Cells("H_상점명").Value)).ToArray())
            Assert.True(CBool(form.DBG_상점명.Rows(1).Cells("H_사용여부").Value))
            Assert.Equal("500", CStr(form.DBG_상점명.Rows(1).Cells("H_콜당차감").Value))
            Assert.Equal(System.Drawing.Color.Yellow, form.DBG_상점명.Rows(1).Cells(1).Style.BackColor)
            ' Nothing ticked: nothing to save.
            Assert.Equal(1, CountMessages(Sub() form.btn_설정내용_저장하기.PerformClick()))
            form.DBG_상점명.Rows(0).Cells(0).Value = True
            form.CHK_적용.Checked = True
            form.CHK_퍼센트_적용.Checked = True
            form.TXT_그룹명.Text = "새그룹"
            form.num_콜당차감금액.TextNoComma = "300"
            Messages.Clear()
            CountMessages(Sub() form.btn_설정내용_저장하기.PerformClick())
            Assert.Equal("선택내용 전체저장 완료하였습니다.", Messages.Last())
            Assert.Equal("300", CStr(form.DBG_상점명.Rows(0).Cells("H_콜당차감").Value))
        End Using
        Assert.Equal("1|300|1|새그룹|u1가상점", Value("select cast(O_130_특정그룹_차감사용 as varchar(5)) + '|' + cast(O_129_콜당차감금액 as varchar(10)) + '|' + cast(O_131_콜당차감_퍼센트적용 as varchar(5)) + '|' + O_132_그룹분류명 + '|' + O_10_상점명 from SANGDONG_TABLE where O_REC_NO = " & rec + 1))
        Assert.Equal("500", Value("select O_129_콜당차감금액 from SANGDONG_TABLE where O_REC_NO = " & rec))
    End Sub

    <Fact>
    Public Sub TheDeliveryAreaSettingsReplaceTheAgencysAreaWithTheDrawnPoints()
        Dim serial As String = Unique("A")
        AppGlobals.GlobalState.AgencySerial = serial
        AppGlobals.GlobalState.DatabaseName = "area-agency"
        AppGlobals.GlobalState.RegionNumber = "1"
        AppGlobals.GlobalState.MapLatitude = "37.5"
        AppGlobals.GlobalState.MapLongitude = "127.0"
        Sql("insert into CC_지역그룹_상세 (대리점일련번호, region_type, region_name, region_seq, point_seq, point_위도, point_경도, ADMIN_ID) values ('" & serial & "', 'area-agency', '1', 1, 1, '30.0', '120.0', '4000')")
        Dim form As ZENNENO.frm_A_배달지역_설정_2025 = My.Forms.frm_A_배달지역_설정_2025
        Try
            form.Show()
            ' The stored area is read a second after the form loads; drawing it on the blank map
            ' page then fails.
            Dim waited As Integer = 0
            While form.AreaGrid.RowCount = 0 AndAlso waited < 40
                System.Threading.Thread.Sleep(50)
                Record.Exception(Sub() System.Windows.Forms.Application.DoEvents())
                waited += 1
            End While
            Assert.Equal(1, form.AreaGrid.RowCount)
            ' Saving without a drawn area says so and writes nothing.
            Assert.Equal(1, CountMessages(Sub() form.SaveAreaButton.PerformClick()))
            Call New ZENNENO.frm_A_배달지역_설정_2025.ScriptInterface().wwwCallBackClickXml("<위도1>37.1</위도1><경도1>127.1</경도1><위도2>37.2</위도2><경도2>127.2</경도2>")
            ' The map page is blank here, so refreshing its area list after the save fails.
            CountMessages(Sub() Record.Exception(Sub() form.SaveAreaButton.PerformClick()), System.Windows.Forms.DialogResult.Yes)
        Finally
            form.Dispose()
        End Try
        Assert.Equal("37.1,127.1;37.2,127.2", Value("select string_agg(point_위도 + ',' + point_경도, ';' order by point_seq) from CC_지역그룹_상세 where 대리점일련번호 = '" & serial & "'"))
    End Sub
    <Fact>
    Public Sub TheDelaySettingsTickEveryListedAgencyOnOpeningAndTheButtonsToggleThem()
        ' The main form lists the agencies in the settings' grid before opening it.
        Dim form As ZENNENO.Frm_지연시간_전체설정 = My.Forms.Frm_지연시간_전체설정
        Try
            form.대리점리스트표시().RowCount = 2
            form.대리점리스트표시().Rows(0).Cells(1).Value = "가대리점"
            form.대리점리스트표시().Rows(1).Cells(1).Value = "나대리점"
            form.Show()
            Dim ticked = Function() form.대리점리스트표시().Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(r) CBool(r.Cells(0).Value)).ToArray()
            Assert.Equal(New Boolean() {True, True}, ticked())
            form.ButtonSelectAll.PerformClick()
            Assert.Equal(New Boolean() {False, False}, ticked())
            Dim onCellClick = GetType(System.Windows.Forms.DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onCellClick.Invoke(form.대리점리스트표시(), New Object() {New System.Windows.Forms.DataGridViewCellEventArgs(0, 1)})
            Assert.Equal(New Boolean() {False, True}, ticked())
            form.ButtonClose.PerformClick()
            Assert.False(form.Visible)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TheExtraExpenseOptionsOpenForTheSignedInAgencyAndClosingRestoresIt()
        ' A signed-in user of no listed grade; the settings' read (hidden SQL) fails with a message.
        AppGlobals.GlobalState.DatabaseName = "지출대리점"
        AppGlobals.GlobalState.LoginGrade = "operator"
        App.DataAccess.ReportBuilder.FailedCount = 0
        Using form As New ZENNENO.Frm_0_0_1_추가지출_옵션설정
            CountMessages(Sub() form.Show())
            Assert.Equal("지출대리점", form.CategoryComboBox.Text)
            Assert.Equal(New Object() {"지출대리점"}, form.TypeBox.Items.Cast(Of Object)().ToArray())
            form.EnableCheckBox.Checked = True
            Assert.False(form.GetLimitInput.Visible)
            form.EnableCheckBox.Checked = False
            Assert.True(form.GetLimitInput.Visible)
            AppGlobals.GlobalState.DatabaseName = "다른대리점"
            form.CloseButton.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
        Assert.Equal("지출대리점", AppGlobals.GlobalState.DatabaseName)
    End Sub

    ' The agency's board row (cat_Board) fails part-way (its remark column is a hidden name): the
    ' screen does not use the half-read row as a loaded one and offers the signed-in agency.
    <Fact>
    Public Sub TheExtraExpenseOptionsIgnoreAHalfReadBoardRow()
        Dim agency As String = Unique("보드")
        AppGlobals.GlobalState.DatabaseName = agency
        AppGlobals.GlobalState.LoginGrade = "operator"
        App.DataAccess.ReportBuilder.HeadOfficeFlag = 0
        Sql("insert into cat_Board (ASSY_Number, Uphn_ID, Uphw_ID, HW_Rev, Upsw_ID, Kermit_ProfileName, Kermit_ProfileRev, IPIC_Rev) values ('" & agency & "', '본사', '0', '', '0', '1', '0', '0')")
        Try
            Using form As New ZENNENO.Frm_0_0_1_추가지출_옵션설정
                CountMessages(Sub() form.Show())
                Assert.Equal(0, App.DataAccess.ReportBuilder.FailedCount)
                Assert.Equal(New Object() {agency}, form.TypeBox.Items.Cast(Of Object)().ToArray())
            End Using
        Finally
            Sql("delete from cat_Board where ASSY_Number = '" & agency & "'")
        End Try
    End Sub

    <Fact>
    Public Sub TheExpenseOptionsDialogOpensModallyForTheStoreAndRefusesANegativeAmount()
        AppGlobals.GlobalState.DatabaseName = "옵션대리점"
        Dim form As New ZENNENO.Frm_F_추가지출_옵션설정
        Dim shown As Boolean = False
        Dim failure As Exception = Nothing
        ' The buttons' panel starts hidden (its category's caption is a hidden string): their
        ' clicks are raised as a click on them would.
        Dim onClick = GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Messages.Clear()
        Using timer As New System.Windows.Forms.Timer With {.Interval = 300}
            AddHandler timer.Tick,
                Sub()
                    timer.Stop()
                    shown = form.Visible AndAlso form.Modal
                    Try
                        form.AmountInput.TextNoComma = "-500"
                        failure = Record.Exception(Sub() onClick.Invoke(form.SaveButton, New Object() {EventArgs.Empty}))
                    Finally
                        onClick.Invoke(form.CloseButton, New Object() {EventArgs.Empty})
                    End Try
                End Sub
            ' The clicks wait for the dialog to be shown: its load pumps messages (DoEvents).
            AddHandler form.Shown, Sub() timer.Start()
            CountMessages(Sub() form.시작("옵션대리점", 2))
        End Using
        form.Dispose()
        Assert.True(shown)
        Assert.Null(failure)
        Assert.Contains("금액을 양수로 입력해 주세요....", Messages)
    End Sub

    <Fact>
    Public Sub TheFareCopyOffersTheSignedInAgencyAndCopiesNothingWithoutAChosenStore()
        AppGlobals.GlobalState.DatabaseName = "복사대리점"
        App.DataAccess.ReportBuilder.FailedCount = 0
        Using form As New ZENNENO.frm_0_0_C_상점설정_동명_거리요금제_복사하기
            ' Each combo's choice reads its stores through hidden SQL, which fails with a message.
            Assert.Equal(2, CountMessages(Sub() form.Show()))
            Assert.Equal(New Object() {"복사대리점"}, form.cmb_대리점명.Items.Cast(Of Object)().ToArray())
            Assert.Equal("복사대리점", form.cmb_복사할_대리점명.Text)
            Assert.False(form.p_검색대리점.Visible)
            Assert.Equal(1, CountMessages(Sub() form.CMB_복사하기.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub TheFareCopyFiltersTheSourceStoresAgainAfterASearchInTheTargetStores()
        AppGlobals.GlobalState.DatabaseName = "복사대리점"
        App.DataAccess.ReportBuilder.FailedCount = 0
        Using form As New ZENNENO.frm_0_0_C_상점설정_동명_거리요금제_복사하기
            CountMessages(Sub() form.Show())
            ' The agency's stores (read through hidden SQL) as the hidden source list holds them.
            Dim stores As New System.Data.DataTable
            stores.Columns.Add("상점명")
            stores.Columns.Add("REC")
            stores.Rows.Add("가나상점", "1")
            stores.Rows.Add("가다상점", "2")
            stores.Rows.Add("마바상점", "3")
            form.dbg_상점명_선택_원본.DataSource = stores
            Dim onKeyUp = GetType(System.Windows.Forms.Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim typeIn = Sub(box As System.Windows.Forms.TextBox, text As String)
                             box.Text = text
                             onKeyUp.Invoke(box, New Object() {New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.A)})
                         End Sub
            Dim shown = Function() form.dbg_상점명_선택.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
            typeIn(form.txt_대리점_상점검색, "가나")
            Assert.Equal(New String() {"가나상점"}, shown())
            typeIn(form.txt_대리점_상점검색TO, "마바")
            typeIn(form.txt_대리점_상점검색, "마바")
            Assert.Equal(New String() {"마바상점"}, shown())
        End Using
    End Sub
    <Fact>
    Public Sub TheNameChangeListsTheAgenciesTheirStoresAndDriversAndAsksForATargetAgency()
        Dim agency As String = Guid.NewGuid().ToString("N").Substring(0, 5)
        Dim owner As String = Unique("사업자")
        AppGlobals.GlobalState.관리자여부 = True
        AppGlobals.GlobalState.사업자번호 = owner
        Sql("insert into ZENNENO_SANG_CLI (상호, PC명, 사업자번호) values ('" & agency & "-01', 'SANGDAESERVERUPDATE_20241127', '" & owner & "')")
        Sql("insert into ZENNENO_SANG_CLI (상호, PC명, 사업자번호) values ('" & agency & "-02', 'SANGDAESERVERUPDATE_20241127', '" & owner & "')")
        Sql("insert into 거래처 (거래처코드, 거래처명, 상위거래처) values ('1', '" & agency & "상점', '')")
        Sql("insert into 거래처 (거래처코드, 거래처명, 상위거래처) values ('2', '" & agency & "기사', '')")
        Using form As New ZENNENO.frm_1_상점_기사_대리점명변경
            form.Show()
            Assert.Equal(New String() {agency}, form.DBG_리스트_대리점.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
            Assert.Equal(1, form.DBG_변경_리스트_대리점.RowCount)
            ' Choosing the agency lists the stores and drivers named after it.
            Dim onCellMouseUp = GetType(System.Windows.Forms.DataGridView).GetMethod("OnCellMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onCellMouseUp.Invoke(form.DBG_리스트_대리점, New Object() {New System.Windows.Forms.DataGridViewCellMouseEventArgs(0, 0, 1, 1, New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 1, 1, 0))})
            Assert.Equal(New String() {agency & "기사", agency & "상점"}, form.DBG_리스트_상점.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray())
            Assert.Equal(2, form.DBG_리스트_기사.RowCount)
            Messages.Clear()
            Assert.Equal(1, CountMessages(Sub() form.Btn_이동예약하기.PerformClick()))
            Assert.Equal("변경할 대리점을 선택해주세요", Messages.Single())
            ' An agency name that a store already bears is refused.
            Sql("insert into 거래처 (거래처코드, 거래처명, 상위거래처) values ('3', '" & agency & "', '')")
            Messages.Clear()
            CountMessages(Sub() form.Btn_이동예약하기.PerformClick())
            Assert.Equal("이미 존재하는 대리점명입니다.", Messages.Single())
            form.Btn_종료하기.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub TheStoreSurchargeSettingsOpenOnTheApplyCaptionAndTheDefaultSwitchLocksTheSettings()
        ' The stores and the agency's surcharges are read through hidden SQL, which fails with a message.
        AppGlobals.GlobalState.DatabaseName = "할증대리점"
        Using form As New ZENNENO.frm_0_설정_할증설정하기_2020
            Assert.Equal(1, CountMessages(Sub() form.Show()))
            Assert.Equal("적용", form.GetCancelButton().Text)
            Assert.Equal("20221118", form.GetSuffixLabel().Text)
            form.CHK_대리점기본으로설정.Checked = True
            Assert.False(form.P_할인할증2020.Enabled)
            form.CHK_대리점기본으로설정.Checked = False
            Assert.True(form.P_할인할증2020.Enabled)
            form.btn상점설정나가기_A.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub TheStoreSurchargeSearchWithoutAMatchEmptiesTheList_AStoreSavedUnroundedShowsUnrounded()
        AppGlobals.GlobalState.DatabaseName = "할증대리점"
        Using form As New ZENNENO.frm_0_설정_할증설정하기_2020
            CountMessages(Sub() form.Show())
            ' The agency's stores as the store read leaves them (its SQL is a hidden string).
            Dim stores As New DataTable()
            stores.Columns.Add("상점명")
            stores.Columns.Add("상점그룹")
            stores.Rows.Add("가게하나", "")
            stores.Rows.Add("가게둘", "")
            form.DBG_상점명_ORG.DataSource = stores
            System.Windows.Forms.Application.DoEvents()
            form.btn_전체보기.PerformClick()
            Dim onKeyUp = GetType(System.Windows.Forms.Control).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            form.TXT_상점검색.Text = "가게"
            onKeyUp.Invoke(form.TXT_상점검색, New Object() {New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.D)})
            Assert.Equal(2, form.DBG_상점명.RowCount)
            form.TXT_상점검색.Text = "없는집"
            onKeyUp.Invoke(form.TXT_상점검색, New Object() {New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.D)})
            Assert.Equal(0, form.DBG_상점명.RowCount)

            ' A store whose rounding is off is stored with 0 and shown with the box unticked again.
            form.GetRoundingCheckBox().Checked = False
            form.상점_읽은내용_변수에저장()
            form.상점_읽은내용을_화면에표시하기()
            Assert.False(form.GetRoundingCheckBox().Checked)
        End Using
    End Sub

    <Fact>
    Public Sub TheSurchargeMethodSettingsKeepTheMethodsTabAndTheEditButtonUnlocksTheRates()
        ' The method is read through hidden SQL; the user named by a hidden (empty) string gets method 3.
        AppGlobals.GlobalState.DatabaseName = "방식대리점"
        AppGlobals.GlobalState.CurrentUser = ""
        Using form As New ZENNENO.frm__0_설정_방식_할증설정하기
            ' Method 3 lists the stores of t_MemberSangse; no read-failure message.
            Assert.Equal(0, CountMessages(Sub() form.Show()))
            Assert.Equal(1, form.GetTabControl1().TabPages.Count)
            Assert.True(form.GetEditRatesButton().Visible)
            Assert.False(form.GetLimitUpDown().Enabled)
            form.EditRatesButton.PerformClick()
            Assert.True(form.GetLimitUpDown().Enabled)
            Assert.False(form.GetEditRatesButton().Visible)
            Assert.True(form.GetSaveButton2().Visible)
        End Using
    End Sub
    <Fact>
    Public Sub TheBranchManagementOpensAndNewClearsTheEnteredBranch()
        ' The branches are listed through hidden SQL, which fails with a message.
        AppGlobals.GlobalState.SearchCondition = "x"
        Using form As New ZENNENO.Frm_0_0_2_대리점관리_2025_07
            CountMessages(Sub() form.Show())
            form.NameTextBox.Text = "새대리점"
            form.OwnerTextBox.Text = "김대표"
            form.CodeTextBox.Text = "A1"
            form.ActiveCheckBox.Checked = True
            form.LimitAmountUpDown.Value = 30
            CountMessages(Sub() form.but신규.PerformClick())
            Assert.Equal("", form.NameTextBox.Text)
            Assert.Equal("", form.OwnerTextBox.Text)
            Assert.Equal("", form.CodeTextBox.Text)
            Assert.False(form.ActiveCheckBox.Checked)
            Assert.Equal(10D, form.LimitAmountUpDown.Value)
            Assert.Equal(2D, form.LimitUpDown.Value)
            form.btn종료.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    ' A sales change with no serial chosen gives only its new POS row the dealer key.
    <Fact>
    Public Sub TheSalesChangeWithoutASerialKeepsTheEarlierPosRowsDealerKeys()
        Dim earlier As String = Unique("앞대리점")
        Dim dealer As String = Unique("새대리점")
        Sql("insert into POS_MAIN_TBL (구분, 매출업체번호) values ('오류', '" & earlier & "')")
        Try
            Using form As New ZENNENO.Frm_0_0_2_대리점관리_2025_07
                ' The dealer the grid's chosen row would set (its cells are named by hidden strings).
                GetType(ZENNENO.Frm_0_0_2_대리점관리_2025_07).GetField("_dealerKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(form, dealer)
                CountMessages(Sub() form.추가기능_설정하기("매출변경"))
            End Using
            Assert.Equal("1", Value("select count(*) from POS_MAIN_TBL where 매출업체번호 = '" & earlier & "'"))
            Assert.Equal("1", Value("select count(*) from POS_MAIN_TBL where 매출업체번호 = '" & dealer & "'"))
        Finally
            Sql("delete from POS_MAIN_TBL where 매출업체번호 in ('" & earlier & "', '" & dealer & "')")
            Sql("delete from [5_1_가맹접수입력] where 접수일자 = '" & dealer & "'")
        End Try
    End Sub

    <Fact>
    Public Sub TheBranchManagementKeepsAnUncheckedCreditLimit()
        ' The screen's values are taken for saving, on the form not yet shown (its Load stops on
        ' the hidden list query); the credit limit goes into the insert.
        Using form As New ZENNENO.Frm_0_0_2_대리점관리_2025_07
            form.CreditLimitCheckBox.Checked = False
            form.FirstNumberInput.Text = "0" : form.SecondNumberInput.Text = "0"
            form.변수내용_text자료를변수로옮기기()
            Dim creditLimit = form.GetType().GetField("CreditLimit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.Equal(0, CInt(creditLimit.GetValue(form)))
        End Using
    End Sub

    ' A dealer whose reflect option is on keeps it through a save and a second save of the same
    ' texts, as a reload of the saved row gives them back.
    <Fact>
    Public Sub TheBranchManagementKeepsTheReflectOptionThroughASecondSave()
        Using form As New ZENNENO.Frm_0_0_2_대리점관리_2025_07
            Dim texts = CType(form.GetType().GetField("ButtonTexts", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), String())
            texts(21) = "반영"
            form.FirstNumberInput.Text = "0" : form.SecondNumberInput.Text = "0"
            form.변수내용_text자료를변수로옮기기()
            form.변수내용_text자료를변수로옮기기()
            Assert.Equal("반영", texts(21))
        End Using
    End Sub

    ' The bundled-call settings empty their group call list once no loaded call is left.
    <Fact>
    Public Sub TheBundledCallSettingsEmptyTheGroupCallListWhenNoCallIsLeft()
        Using settings As New ZENNENO.Frm_0_0_설정_관제묶음콜_대기콜_설정하기
            settings.GroupCallGrid.ColumnCount = 1
            settings.GroupCallGrid.Rows.Add("콜1")
            settings.GroupCallGrid.Rows.Add("콜2")
            settings.관제_대기콜_읽어그리드에_넣기_20250626("", "")
            Assert.Equal(0, settings.GroupCallGrid.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        End Using
    End Sub

    ' A shop clicked on the bundled-call settings' map hands over its name, the text between
    ' <Desc> and </Title> of the page's callback.
    <Fact>
    Public Sub AShopClickedOnTheBundledCallMapHandsOverItsName()
        Dim page As New ZENNENO.Frm_0_0_설정_관제묶음콜_대기콜_설정하기.ScriptInterface()
        page.wwwCallBack("Location: 37.5,127.0<Desc>행복분식</Title>")
        AppForms.DefaultInstance(Of ZENNENO.Frm_0_0_설정_관제묶음콜_대기콜_설정하기)().Dispose()
        Assert.Equal("행복분식", AppGlobals.GlobalState._____선택되어지는_구글맵_상점명)
    End Sub

    <Fact>
    Public Sub TheBundledCallSettingsSwitchesLockTheirPanels()
        ' Its Load stops where it sets the grids' property named by a hidden string, and the toolkit
        ' then disposes the form (and leaves the forms shown later disabled): the switches are run
        ' as the view wires them, on the form not yet shown.
        Using settings As New ZENNENO.Frm_0_0_설정_관제묶음콜_대기콜_설정하기
            settings.AutoAssignCheckBox.Checked = True
            Assert.False(settings.SettingsPanel.Enabled)
            settings.AutoAssignCheckBox.Checked = False
            Assert.True(settings.SettingsPanel.Enabled)
            settings.ManualCallCheckBox.Checked = True
            Assert.True(settings.GroupPanel.Enabled AndAlso settings.PriorityPanel.Enabled)
            settings.ManualCallCheckBox.Checked = False
            Assert.False(settings.GroupPanel.Enabled OrElse settings.PriorityPanel.Enabled)
        End Using
    End Sub

    ' The surcharge method screen's totals tab: its selection-cancel button (btn_선택취소) asks first.
    <Fact>
    Public Sub TheTotalsTabsCancelSelectionButtonClearsTheRulesAndTheSelectedStoresOnlyWhenConfirmed()
        ' The user named by a hidden (empty) string gets method 3: only the totals tab stays.
        AppGlobals.GlobalState.DatabaseName = "방식대리점"
        AppGlobals.GlobalState.CurrentUser = ""
        Using form As New ZENNENO.frm__0_설정_방식_할증설정하기
            CountMessages(Sub() form.Show())
            Dim grid = form.GetTotalsGrid()
            If grid.DataSource Is Nothing Then grid.RowCount = 2
            grid.Rows(0).Selected = True
            form.GetMaxInput().Text = "500"
            form.GetSurchargeCheckBox().Checked = True

            Assert.Equal(1, CountMessages(Sub() form.CancelSelectionButton.PerformClick(), System.Windows.Forms.DialogResult.No))
            Assert.Equal("500", form.GetMaxInput().TextNoComma)
            Assert.True(form.GetSurchargeCheckBox().Checked)
            Assert.True(grid.Rows(0).Selected)

            Assert.Equal(1, CountMessages(Sub() form.CancelSelectionButton.PerformClick(), System.Windows.Forms.DialogResult.Yes))
            Assert.Equal("0", form.GetMaxInput().TextNoComma)
            Assert.False(form.GetSurchargeCheckBox().Checked)
            Assert.Equal(0, grid.SelectedRows.Count)
            Assert.False(form.IsDisposed)
        End Using
    End Sub

    ' The extra-expense option screen's show-all button beside the search lists every store again.
    <Fact>
    Public Sub TheShowAllButtonBesideTheSearchListsEveryStoreAgain()
        AppGlobals.GlobalState.DatabaseName = "전체보기대리점"
        AppGlobals.GlobalState.LoginGrade = "operator"
        App.DataAccess.ReportBuilder.FailedCount = 0
        Using form As New ZENNENO.Frm_0_0_1_추가지출_옵션설정
            CountMessages(Sub() form.Show())
            ' The agency's stores as the store read leaves them (its SQL is a hidden string).
            Dim stores As New DataTable()
            stores.Columns.Add("상점명")
            stores.Rows.Add(" 가게하나 ")
            stores.Rows.Add("가게둘")
            form.ExpenseGrid.DataSource = stores
            System.Windows.Forms.Application.DoEvents()
            CountMessages(Sub() form.ShowAllButton.PerformClick())
            Assert.Equal(New String() {"가게하나", "가게둘"},
                         form.DetailGrid.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
        End Using
    End Sub

    ' For an agency without stores the show-all button empties the list the last agency left.
    <Fact>
    Public Sub TheShowAllButtonEmptiesTheListForAnAgencyWithoutStores()
        AppGlobals.GlobalState.DatabaseName = "빈상점대리점"
        AppGlobals.GlobalState.LoginGrade = "operator"
        App.DataAccess.ReportBuilder.FailedCount = 0
        Using form As New ZENNENO.Frm_0_0_1_추가지출_옵션설정
            CountMessages(Sub() form.Show())
            Dim stores As New DataTable()
            stores.Columns.Add("상점명")
            stores.Rows.Add("가게하나")
            form.ExpenseGrid.DataSource = stores
            System.Windows.Forms.Application.DoEvents()
            CountMessages(Sub() form.ShowAllButton.PerformClick())
            form.ExpenseGrid.DataSource = stores.Clone()
            System.Windows.Forms.Application.DoEvents()
            CountMessages(Sub() form.ShowAllButton.PerformClick())
            Assert.Equal(0, form.DetailGrid.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub TheHistorySearchButtonReadsTheSettingsHistory()
        ' The read's head is a hidden string, so the server refuses it and the screen says so.
        AppGlobals.GlobalState.DatabaseName = "검색대리점"
        UseLocalServer()
        Dim form As New ZENNENO.Frm_F_추가지출_옵션설정
        Dim failures As Integer = -1
        Using timer As New System.Windows.Forms.Timer With {.Interval = 300}
            AddHandler timer.Tick,
                Sub()
                    timer.Stop()
                    Try
                        form.SettingsTabs.SelectedTab = form.AdvancedTab
                        ' The box is closed by whichever watcher sees it first; its text is kept.
                        Dim before As Integer = Messages.Count
                        CountMessages(Sub() form.ConfirmButton2.PerformClick())
                        failures = Messages.Count - before
                    Finally
                        form.Close()
                    End Try
                End Sub
            timer.Start()
            CountMessages(Sub() form.시작("검색대리점", 2))
        End Using
        form.Dispose()
        Assert.Equal(1, failures)
    End Sub
End Class
