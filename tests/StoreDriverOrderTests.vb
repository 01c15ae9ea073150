' Tests of the core screens: store management (frm_0_0_상점관리A), driver management
' (frm_0_0_기사관리_2025_01), branch order entry (frm_4_대리점주문_201803_통합), order and store
' location change (frm_대리점_상점_주문위치변경_2016통합) and quick errands (frm_41_퀵심부름_2023).
' Needs stubs/start-services running (the screens read and write through ServerRegistry's servers,
' which ServerSetup.Configure points at the SQL Server replacement) and a display (xvfb-run).
' Each screen is opened as the program opens it after a good login: the servers configured and the
' login's database name set, then the form's default instance shown as its caller shows it.
Imports System.Windows.Forms

''' <summary>
''' Runs a screen's job while answering the message boxes and dialogs it raises, and keeps their
''' texts. The screens' modal dialogs run their own message loop, in which the timer ticks.
''' </summary>
Friend NotInheritable Class ScreenRun
    Implements IDisposable

    Public Const LoginStore As String = "tsdo_store"

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly _timer As New Timer With {.Interval = 40}

    Public Sub New()
        ServerLauncher.ServerSetup.Configure()
        AppGlobals.GlobalState.DatabaseName = LoginStore
        AddHandler _timer.Tick, AddressOf AnswerDialogs
        _timer.Start()
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If dialog.Modal Then
                ' Mono's message box keeps its text in this field; other dialogs give their title.
                Dim textField = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(If(textField Is Nothing, dialog.Text, CStr(textField.GetValue(dialog))))
                dialog.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>Raises a control's protected event method, as the control does on that input.</summary>
    Public Shared Sub Raise(control As Control, methodName As String, args As EventArgs)
        GetType(Control).GetMethod(methodName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {args})
    End Sub

    ''' <summary>
    ''' Shows a screen as its caller does (Show in place of the caller's ShowDialog, which would
    ''' block the test) and lets its load's dialogs be answered.
    ''' </summary>
    Public Sub Open(form As Form)
        form.Show()
        Application.DoEvents()
        Settle()
    End Sub

    ' Under Mono the first modal dialog after an exception has left a Load handler that showed one
    ' returns at once; this one takes that turn, so the dialogs that follow are seen.
    Private Sub Settle()
        Dim count As Integer = Messages.Count
        MessageBox.Show("")
        If Messages.Count > count Then Messages.RemoveAt(Messages.Count - 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Settle()
        _timer.Stop()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        _timer.Dispose()
    End Sub
End Class

<Collection("Core screens")>
Public Class StoreManagementTests

    ' The main screen's store menu shows the default instance; the screen lists the login's store.
    ' Its column list is hidden (empty), so the store read fails and says so, leaving no rows. (The
    ' load then ends in the VAN-kind read, whose number prefix is hidden too: Long.Parse("") throws,
    ' and Mono leaves a form whose Load threw unshown.)
    <Fact>
    Public Sub OpeningTheStoreScreen_ListsTheLoginStore_AndReportsTheFailedStoreRead()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)

            Assert.Equal(ScreenRun.LoginStore, form.GetStoreCombo.Text)
            Assert.Contains("자료 조회중 오류입니다.", run.Messages)
            Assert.Equal(0, form.GetStoreGrid.RowCount)
            ' The load went on past the combos: the name box is locked and two tabs are taken out.
            Assert.False(form.NameBox.Enabled)
            Assert.Null(form.GetMainTabControl.TabPages("tbp5264"))
        End Using
    End Sub

    ' The "new" button clears the inputs for a new store of the login's store and re-arms the
    ' duplicate-name check.
    <Fact>
    Public Sub NewStoreButton_ClearsTheInputsForANewStoreOfTheLoginStore()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            form.NameBox.Text = "old name"
            form.NameBox.Enabled = False
            AppGlobals.GlobalState.ActionCodeChanged = False

            form.Btn_상점신규.PerformClick()

            Assert.Equal("", form.NameBox.Text)
            Assert.True(form.NameBox.Enabled)
            Assert.Equal(ScreenRun.LoginStore, form.TitleLabel.Text)
            Assert.Equal(Format(Now, "yyyy-MM-dd"), Left(form.GetRegistrationDateBox.Text, 10))
            Assert.False(form.AddButton.Visible)
            Assert.True(AppGlobals.GlobalState.ActionCodeChanged)
        End Using
    End Sub

    ' The save checks its inputs before anything is written: a store without a name is refused
    ' with one message. With a name, a new store's save goes on to the other input checks even
    ' when the store list has no rows (no current row); the first of them stops it with its message.
    <Fact>
    Public Sub SavingAStoreWithoutAName_IsRefusedWithAMessage_WithANameItGoesOnToTheInputChecks()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            run.Messages.Clear()

            form.NameBox.Text = ""
            form.상점_자료저장하기_2017()

            Assert.Single(run.Messages)
            Assert.True(form.FooterPanel.Enabled)

            run.Messages.Clear()
            form.NameBox.Text = "한빛상점"
            form.상점_자료저장하기_2017()

            Assert.Single(run.Messages)
        End Using
    End Sub

    ' Typing a VAT amount above zero in the store's VAT box clears "expense evidence": the two
    ' are not used together.
    <Fact>
    Public Sub TypingAVatAmount_ClearsTheExpenseEvidenceChoice()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            form.CHK_지출증빙.Checked = True

            form.QuantityInput.Text = "0"
            ScreenRun.Raise(form.QuantityInput, "OnKeyUp", New KeyEventArgs(Keys.D0))
            Assert.True(form.CHK_지출증빙.Checked)

            form.QuantityInput.Text = "10"
            ScreenRun.Raise(form.QuantityInput, "OnKeyUp", New KeyEventArgs(Keys.D0))
            Assert.False(form.CHK_지출증빙.Checked)
        End Using
    End Sub

    ' Ticking the Kakao link opens the link code input and ranks the link first; unticking
    ' closes and empties it.
    <Fact>
    Public Sub TheKakaoLinkBox_OpensAndClosesTheLinkCodeInput()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            form.CHK_카카오연동코드.Checked = False

            form.CHK_카카오연동코드.Checked = True
            Assert.True(form.GetKakaoLinkCodeTextBox.Visible)
            Assert.Equal(1, AppGlobals.GlobalState.카카오연동순위)

            form.GetKakaoLinkCodeTextBox.Text = "K123"
            form.CHK_카카오연동코드.Checked = False
            Assert.False(form.GetKakaoLinkCodeTextBox.Visible)
            Assert.Equal("", form.GetKakaoLinkCodeTextBox.Text)
            Assert.Equal(0, AppGlobals.GlobalState.카카오연동순위)
        End Using
    End Sub

    ' "Select all" ticks and selects every listed store and locks the single-store inputs for a
    ' batch change; a second click clears them and opens the inputs again. (The list's columns
    ' come from hidden SQL; one check column stands in for them.)
    <Fact>
    Public Sub SelectAllStores_TicksEveryRowAndLocksTheSingleStoreInputs()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            Dim grid = form.GetStoreGrid
            If grid.ColumnCount = 0 Then grid.Columns.Add("선택", "선택")
            grid.Rows.Add(False)
            grid.Rows.Add(False)
            ' The load clears the selection over the filled list, as "new" does.
            ScreenRun.Raise(form.Btn_상점신규, "OnClick", EventArgs.Empty)
            form.NameBox.Text = "한빛상점"

            ScreenRun.Raise(form.btn_상점_상점전체선택, "OnClick", EventArgs.Empty)
            Assert.Equal(2, grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow AndAlso CBool(r.Cells(0).Value) AndAlso r.Selected))
            Assert.False(form.FooterPanel.Enabled)
            Assert.Equal("", form.NameBox.Text)

            ScreenRun.Raise(form.btn_상점_상점전체선택, "OnClick", EventArgs.Empty)
            Assert.Equal(0, grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow AndAlso CBool(r.Cells(0).Value)))
            Assert.True(form.FooterPanel.Enabled)
        End Using
    End Sub

    ' The store's two display options exclude each other: ticking one unticks the other.
    <Fact>
    Public Sub TheStoresTwoDisplayOptions_ExcludeEachOther()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            form.VisibleCheckBox.Checked = True
            form.EnabledCheckBox2.Checked = True
            Assert.False(form.VisibleCheckBox.Checked)

            form.VisibleCheckBox.Checked = True
            Assert.False(form.EnabledCheckBox2.Checked)
        End Using
    End Sub

    ' Ticking "expense evidence" asks whether to use it: the box is already ticked when its click
    ' handler runs. Answering No takes the tick back.
    <Fact>
    Public Sub TickingExpenseEvidence_AsksWhetherToUseIt()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            form.CHK_지출증빙.Checked = False
            run.Messages.Clear()
            run.Answer = DialogResult.No

            ScreenRun.Raise(form.CHK_지출증빙, "OnClick", EventArgs.Empty)

            Assert.Equal("지출증빙사용하시겠습니까? 사용시 현금영수증번호는 저장후 발급됩니다.", run.Messages(0))
            Assert.False(form.CHK_지출증빙.Checked)
        End Using
    End Sub

    ' Cancelling "select all" opens again the discount box and its label, which "select all"
    ' locked.
    <Fact>
    Public Sub CancellingSelectAll_UnlocksTheDiscountBoxAndItsLabel()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            Dim grid = form.GetStoreGrid
            If grid.ColumnCount = 0 Then grid.Columns.Add("선택", "선택")
            grid.Rows.Add(False)
            ScreenRun.Raise(form.Btn_상점신규, "OnClick", EventArgs.Empty)

            ScreenRun.Raise(form.btn_상점_상점전체선택, "OnClick", EventArgs.Empty)
            Assert.False(form.DiscountCheckBox.Enabled)

            ScreenRun.Raise(form.btn_상점_상점전체선택, "OnClick", EventArgs.Empty)
            Assert.True(form.DiscountCheckBox.Enabled)
            Assert.True(form.GetCodeLabel3.Enabled)
        End Using
    End Sub

    ' A fee display choice whose save fails is not kept as the store's setting. (The update's
    ' text is hidden, so the server refuses it.)
    <Fact>
    Public Sub AFailedFeeDisplaySave_KeepsTheStoredSetting()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            AppGlobals.GlobalState.화면_배달요금_추가요금합산_표시_색 = 0
            AppGlobals.GlobalState.화면_배정대기_코드전환_색 = 0
            form.상점_PGM_배정대기표시()
            form.해당버턴_표시하기_상점_2025("OTT설정_7")
            run.Answer = DialogResult.Yes

            ScreenRun.Raise(form.Btn_PGM합산표시_설정, "OnClick", EventArgs.Empty)

            Assert.Equal(0, AppGlobals.GlobalState.화면_배달요금_추가요금합산_표시_색)
        End Using
    End Sub

    ' The map-stores option can be switched on: its button flips the option first, and a Yes to
    ' the question keeps it on.
    <Fact>
    Public Sub SwitchingOnTheMapStoresOption_KeepsItOn()
        Using run As New ScreenRun
            AppGlobals.GlobalState.g_sales_Sw_GPRS = 0
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            AppGlobals.GlobalState.g_Admin할증영역_Set_1지도불러옴_01미정_상점관리A = 0
            run.Answer = DialogResult.Yes

            form.해당버턴_표시하기_상점_2025("SMS발송")

            Assert.Equal(1, AppGlobals.GlobalState.g_Admin할증영역_Set_1지도불러옴_01미정_상점관리A)
            AppGlobals.GlobalState.g_Admin할증영역_Set_1지도불러옴_01미정_상점관리A = 0
        End Using
    End Sub

    ' A No to the map-stores question keeps the option off, and its button shows it off again,
    ' with the send setting that goes with it.
    <Fact>
    Public Sub ANoToTheMapStoresQuestion_ShowsTheOptionOffAgain()
        Using run As New ScreenRun
            AppGlobals.GlobalState.g_sales_Sw_GPRS = 0
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            AppGlobals.GlobalState.g_Admin할증영역_Set_1지도불러옴_01미정_상점관리A = 0
            run.Answer = DialogResult.No

            form.해당버턴_표시하기_상점_2025("SMS발송")

            Assert.Equal(0, AppGlobals.GlobalState.g_Admin할증영역_Set_1지도불러옴_01미정_상점관리A)
            Assert.Equal(0, AppGlobals.GlobalState.SmsSendSetting)
        End Using
    End Sub

    ' Picking a date in the address box leaves the second barcode box in its place: what the
    ' save reads as field 29 is still that box's text.
    <Fact>
    Public Sub PickingADateInTheAddressBox_KeepsTheSecondBarcodeBox()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            Dim barcodeBox2 = form.GetBarcodeBox2

            ScreenRun.Raise(form.AddressBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))

            Assert.Same(barcodeBox2, form.GetBarcodeBox2)
        End Using
    End Sub

    ' Ticking only the pickup-van support and saving writes its deduction row, which is not
    ' marked as a VAT deduction.
    <Fact>
    Public Sub TickingPickupVanSupport_WritesADeductionRowNotMarkedAsVat()
        Using run As New ScreenRun
            Dim db As ZENNENO.DBClass = DataAccess2.ServerRegistry.Server01
            Dim form = My.Forms.frm_0_0_상점관리A
            run.Open(form)
            db.ExecuteSQL("delete from TBL_Sangcha_Temp")
            form.GetPaidCheck.Checked = False
            form.GetTaxableCheck.Checked = True

            form.해당상점_부가세차감_내용기록()

            Assert.Equal("N", db.GetOneValue("select 부가세 from TBL_Sangcha_Temp"))
            db.ExecuteSQL("delete from TBL_Sangcha_Temp")
        End Using
    End Sub
End Class

<Collection("Core screens")>
Public Class DriverManagementTests

    ' The main screen's driver menu shows the default instance. The driver list's query text is
    ' hidden, so the list read lists no driver; the screen stays open with its input panels
    ' enabled for a new driver.
    <Fact>
    Public Sub OpeningTheDriverScreen_ListsNoDriverFromTheHiddenQuery_AndLeavesTheInputsOpen()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)

            Assert.True(form.Visible)
            Assert.Equal(0, form.ResultsGrid.RowCount)
            Assert.True(form.GetDetailPanel.Enabled)
            Assert.True(form.DriverInfoPanel.Enabled)
        End Using
    End Sub

    ' The delete button takes back a driver's termination: for a driver not terminated it is
    ' refused with its message and nothing is deleted.
    <Fact>
    Public Sub DeletingADriverNotTerminated_IsRefusedWithTheTerminationMessage()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            run.Messages.Clear()

            form.Btn_기사삭제.PerformClick()

            Assert.Contains(run.Messages, Function(m) m.StartsWith("계약해지 번복은 기사가 계약해지 상태일때만 가능합니다."))
            Assert.True(form.Visible)
        End Using
    End Sub

    ' Ticking "all drivers' calls" and answering yes turns the office's calls to the phone: the
    ' login driver's all-call reception is written as 핸드폰콜 and the setting kept.
    <Fact>
    Public Sub TickingAllDriversCalls_TurnsTheOfficeCallsToThePhone()
        Using run As New ScreenRun
            Dim db As ZENNENO.DBClass = DataAccess2.ServerRegistry.Server01
            db.ExecuteSQL("delete from dgt기사")
            db.ExecuteSQL("insert into dgt기사 (기사명, 전체콜수신) values ('" & ScreenRun.LoginStore & "', N'전화수신')")
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            form.chk_기사_전체기사콜보기.Checked = False
            run.Messages.Clear()
            run.Answer = DialogResult.Yes

            ScreenRun.Raise(form.chk_기사_전체기사콜보기, "OnClick", EventArgs.Empty)

            Assert.Equal("사무실콜을 핸드폰으로 돌리시겠습니까?", run.Messages.First())
            Assert.True(form.chk_기사_전체기사콜보기.Checked)
            Assert.Equal(1, AppGlobals.GlobalState.FSharedrate)
            Assert.Equal("핸드폰콜", db.GetOneValue("select 전체콜수신 from dgt기사 where 기사명 = '" & ScreenRun.LoginStore & "'"))
            db.ExecuteSQL("delete from dgt기사")
        End Using
    End Sub

    ' Saving the agency's point balance to keep, after the yes, writes it to the login's settings
    ' row.
    <Fact>
    Public Sub SavingThePointBalanceToKeep_WritesItToTheLoginsSettings()
        Using run As New ScreenRun
            Dim db As ZENNENO.DBClass = DataAccess2.ServerRegistry.Server01
            db.ExecuteSQL("delete from 법인이_직원에게_합당한_권한리스트관리")
            db.ExecuteSQL("insert into 법인이_직원에게_합당한_권한리스트관리 (법인코드, 사원코드, L_대리점포인트유지잔액) values ('', '" & ScreenRun.LoginStore & "', 0)")
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            run.Answer = DialogResult.Yes
            form.GetWageInput.Text = "50,000"

            form.btn_대리점포인트유지잔액_저장.PerformClick()

            Assert.Equal("50000", db.GetOneValue("select L_대리점포인트유지잔액 from 법인이_직원에게_합당한_권한리스트관리 where 사원코드 = '" & ScreenRun.LoginStore & "'"))
        End Using
    End Sub

    ' Ticking "calls in order of time left" and answering yes keeps the order on and writes it to
    ' the login's settings row.
    <Fact>
    Public Sub TickingCallsByTimeLeft_KeepsTheOrderAndWritesIt()
        Using run As New ScreenRun
            Dim db As ZENNENO.DBClass = DataAccess2.ServerRegistry.Server01
            db.ExecuteSQL("delete from 법인이_직원에게_합당한_권한리스트관리")
            db.ExecuteSQL("insert into 법인이_직원에게_합당한_권한리스트관리 (법인코드, 사원코드, I_배달기사_콜_남은시간순서로만보기) values ('', '" & ScreenRun.LoginStore & "', 0)")
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            form.CHK_콜남은시간순서로보기.Checked = False
            run.Answer = DialogResult.Yes

            ScreenRun.Raise(form.CHK_콜남은시간순서로보기, "OnClick", EventArgs.Empty)

            Assert.True(form.CHK_콜남은시간순서로보기.Checked)
            Assert.Equal(1, AppGlobals.GlobalState.remainingTimeSort)
            Assert.Equal("1", db.GetOneValue("select I_배달기사_콜_남은시간순서로만보기 from 법인이_직원에게_합당한_권한리스트관리 where 사원코드 = '" & ScreenRun.LoginStore & "'"))
        End Using
    End Sub

    ' Ticking "past calls first" and answering yes: when the write is refused (its statement is
    ' hidden, so the server refuses it) the screen says so and tells the client's terminals nothing.
    <Fact>
    Public Sub TickingPastCallsFirst_WhenTheWriteFails_SaysSoAndTellsNoTerminal()
        Using run As New ScreenRun
            Dim client As Integer = New Random().Next(100000, 900000)
            AppGlobals.GlobalState.ClientId = client
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            form.콜과거순서로만보기_chk.Checked = False
            run.Messages.Clear()
            run.Answer = DialogResult.Yes
            Try
                Dim start As New Diagnostics.ProcessStartInfo("mosquitto_sub", "-h 127.0.0.1 -p 1883 -C 1 -W 5 -t " & client) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
                Using subscriber As Diagnostics.Process = Diagnostics.Process.Start(start)
                    Threading.Thread.Sleep(1000)   ' until it has subscribed
                    ScreenRun.Raise(form.콜과거순서로만보기_chk, "OnClick", EventArgs.Empty)
                    Assert.True(subscriber.WaitForExit(10000))
                    Assert.Equal("", subscriber.StandardOutput.ReadToEnd().Trim())
                End Using
                Assert.Contains("설정을 저장하지 못했습니다.", run.Messages)
            Finally
                AppGlobals.GlobalState.ClientId = 0
            End Try
        End Using
    End Sub

    ' The driver settings save (SaveDriverSettings, which no control calls) in a session whose
    ' hours settings were never saved compares the hours entered with the empty stored text as a
    ' number, goes on to the write and, when the write is refused (its statement is hidden, so the
    ' server refuses it), says so and keeps the stored rate.
    <Fact>
    Public Sub SavingDriverSettings_BeforeAnyHoursWereSaved_ReachesTheWriteAndSaysWhenItFails()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            run.Messages.Clear()
            Dim rate As Integer = AppGlobals.GlobalState.rateSetting
            form.GetRateInput.Text = CStr(rate + 5)

            GetType(ZENNENO.frm_0_0_기사관리_2025_01).GetMethod("SaveDriverSettings", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {form, EventArgs.Empty})

            Assert.Contains("기사 설정을 저장하지 못했습니다.", run.Messages)
            Assert.Equal(rate, AppGlobals.GlobalState.rateSetting)
        End Using
    End Sub

    ' The one-touch call save: a No puts back the saved "not in use" box; a yes whose write is
    ' refused (its statement is hidden, so the server refuses it) says so and tells no terminal.
    <Fact>
    Public Sub SavingOneTouchCalls_NoRestoresTheSavedBox_AndAFailedWriteSaysSoAndTellsNoTerminal()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            form.기사_사용함.Checked = True
            form.기사_사용안함.Checked = False
            run.Answer = DialogResult.No

            form.btn_설정저장_원투터치.PerformClick()

            Assert.True(form.기사_사용안함.Checked)
            Assert.False(form.기사_사용함.Checked)
            run.Messages.Clear()
            run.Answer = DialogResult.Yes
            ' The push goes to "etc/" and the screen's store code, which stays empty here.
            Dim start As New Diagnostics.ProcessStartInfo("mosquitto_sub", "-h 127.0.0.1 -p 1883 -C 1 -W 5 -t etc/") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            Using subscriber As Diagnostics.Process = Diagnostics.Process.Start(start)
                Threading.Thread.Sleep(1000)   ' until it has subscribed
                form.btn_설정저장_원투터치.PerformClick()
                Assert.True(subscriber.WaitForExit(10000))
                Assert.Equal("", subscriber.StandardOutput.ReadToEnd().Trim())
            End Using
            Assert.Contains("저장하지 못했습니다.", run.Messages)
        End Using
    End Sub

    ' "Select all" ticks and selects every listed driver and locks the single-driver inputs for a
    ' batch change; a second click clears them and opens the inputs again.
    <Fact>
    Public Sub SelectAllDrivers_TicksEveryRowAndLocksTheDetailInputs()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            form.ResultsGrid.Rows.Add(False)
            form.ResultsGrid.Rows.Add(False)

            form.btn_기사_기사전체선택.PerformClick()
            Assert.Equal(2, form.ResultsGrid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow AndAlso CBool(r.Cells(0).Value) AndAlso r.Selected))
            Assert.False(form.GetDetailPanel.Enabled)

            form.btn_기사_기사전체선택.PerformClick()
            Assert.All(form.ResultsGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow), Sub(r) Assert.False(CBool(r.Cells(0).Value)))
            Assert.True(form.GetDetailPanel.Enabled)
        End Using
    End Sub

    ' The search keyword box drops the angle brackets as they are typed.
    <Fact>
    Public Sub TheKeywordBox_DropsAngleBrackets()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            form.KeywordTextBox.Text = "<b>김기사</b>"

            ScreenRun.Raise(form.KeywordTextBox, "OnKeyUp", New KeyEventArgs(Keys.B))

            Assert.Equal("b김기사/b", form.KeywordTextBox.Text)
        End Using
    End Sub

    ' A key pressed in the driver list while it lists no driver leaves the screen as it was.
    <Fact>
    Public Sub AKeyInTheEmptyDriverList_LeavesTheScreenOpen()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            Assert.Null(form.ResultsGrid.CurrentRow)

            ScreenRun.Raise(form.ResultsGrid, "OnKeyDown", New KeyEventArgs(Keys.Down))

            Assert.True(form.Visible)
            Assert.True(form.GetDetailPanel.Enabled)
        End Using
    End Sub

    ' Taking back the termination of a driver whose note says it was confirmed ten days ago reads
    ' the date after the label and goes on to the delete (no driver number here, so the delete
    ' stops at its own check), without the after-90-days refusal.
    <Fact>
    Public Sub TakingBackATerminationConfirmedTenDaysAgo_IsNotRefused()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            Dim grid = form.ResultsGrid
            While grid.ColumnCount < 24
                grid.Columns.Add("c" & grid.ColumnCount, "c" & grid.ColumnCount)
            End While
            Dim cells(23) As Object
            cells(0) = False
            For k As Integer = 1 To 23
                cells(k) = ""
            Next
            cells(11) = "해지 확정일: " & Format(DateAdd(DateInterval.Day, -10, Now), "yyyy-MM-dd")
            cells(13) = "13"
            grid.Rows.Add(cells)
            grid.CurrentCell = grid.Rows(0).Cells(1)
            form.기사_선택된_배달원자료_읽어오기()
            run.Messages.Clear()

            form.Btn_기사삭제.PerformClick()

            Assert.DoesNotContain(run.Messages, Function(m) m.StartsWith("기사 계약해지 후 90일이 지나면"))
            Assert.DoesNotContain(run.Messages, Function(m) m.StartsWith("계약해지 번복은 기사가 계약해지 상태일때만"))
            Assert.True(form.Visible)
        End Using
    End Sub

    ' A driver whose row has an empty cell does not show the driver selected before him: the
    ' driver ID box does not keep the earlier driver's ID.
    <Fact>
    Public Sub SelectingADriverWithAnEmptyCell_DoesNotShowTheEarlierDriversId()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            Dim grid = form.ResultsGrid
            While grid.ColumnCount < 24
                grid.Columns.Add("c" & grid.ColumnCount, "c" & grid.ColumnCount)
            End While
            Dim first(23) As Object
            Dim second(23) As Object
            first(0) = False
            second(0) = False
            For k As Integer = 1 To 23
                first(k) = "A" & k
                second(k) = "B" & k
            Next
            second(2) = Nothing
            grid.Rows.Add(first)
            grid.Rows.Add(second)

            grid.CurrentCell = grid.Rows(0).Cells(1)
            form.기사_선택된_배달원자료_읽어오기()
            grid.CurrentCell = grid.Rows(1).Cells(1)
            form.기사_선택된_배달원자료_읽어오기()

            Assert.NotEqual("A2", form.기사입력_기사아이디.Text)
        End Using
    End Sub

    ' Saving a driver's fee tiers stores the tier string: the new row carries it and the login
    ' user, so the update that follows finds the row and copies them.
    <Fact>
    Public Sub SavingFeeTiers_StoresTheTierString()
        Using run As New ScreenRun
            Dim db As ZENNENO.DBClass = DataAccess2.ServerRegistry.Server01
            db.ExecuteSQL("delete from financecd")
            AppGlobals.GlobalState.CurrentUser = "tier_user"
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            form.GetFirstNumberInput.Text = "10"
            form.GetSecondNumberInput.Text = "20"
            form.GetThirdNumberInput.Text = "30"
            form.GetFourthNumberInput.Text = "40"
            form.GetFifthNumberInput.Text = "50"
            form.GetSixthNumberInput.Text = "60"
            run.Messages.Clear()

            form.기사_해당기사_요금구간설정_내용기록()

            Assert.Equal("20-50-40-60-10-30-", db.GetOneValue("select charfld1 from financecd where mcode = 'tier_user'"))
            Assert.Contains("저장되었습니다.", run.Messages)
            db.ExecuteSQL("delete from financecd")
            AppGlobals.GlobalState.CurrentUser = ""
        End Using
    End Sub

    ' Ticking "destination distance" and answering yes: when the write is refused (its statement
    ' is hidden, so the server refuses it) the mode the program keeps stays off.
    <Fact>
    Public Sub TickingDestinationDistance_WhenTheWriteFails_KeepsTheModeOff()
        Using run As New ScreenRun
            AppGlobals.GlobalState.DestinationDistanceMode = 0
            Dim form = My.Forms.frm_0_0_기사관리_2025_01
            run.Open(form)
            form.GetDestinationDistanceCheckBox.Checked = False
            run.Answer = DialogResult.Yes

            ScreenRun.Raise(form.GetDestinationDistanceCheckBox, "OnClick", EventArgs.Empty)

            Assert.Equal(0, AppGlobals.GlobalState.DestinationDistanceMode)
        End Using
    End Sub
End Class

<Collection("Core screens")>
Public Class OrderEntryTests

    ' The main screen starts order intake on the default instance with 주문호출_시작: the order
    ' tab, call buttons and order panel come up, and the delay choices wait disabled until a store
    ' is picked.
    <Fact>
    Public Sub StartingOrderIntake_ShowsTheOrderTabWithTheDelayChoicesDisabled()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_4_대리점주문_201803_통합
            form.주문호출_시작()
            Application.DoEvents()

            Assert.True(form.Visible)
            Assert.True(form.GetMainTabControl.Visible)
            Assert.Equal(0, form.GetMainTabControl.SelectedIndex)
            Assert.True(form.GetButtonPanel.Visible)
            Assert.True(form.OrderPanel.Visible)
            Assert.False(form.GetDelay20Radio.Enabled)
            Assert.Equal("", form.GetSearchBox.Text)
        End Using
    End Sub

    ' The number pad's back key removes the last character of the search text, and empties a
    ' one-character text.
    <Fact>
    Public Sub KeypadBackKey_RemovesTheLastCharacterOfTheSearchText()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_4_대리점주문_201803_통합
            run.Open(form)
            form.GetNoteTextBox.Text = "역삼12"
            ScreenRun.Raise(form.btn숫자bk, "OnClick", EventArgs.Empty)
            Assert.Equal("역삼1", form.GetNoteTextBox.Text)

            form.GetNoteTextBox.Text = "7"
            ScreenRun.Raise(form.btn숫자bk, "OnClick", EventArgs.Empty)
            Assert.Equal("", form.GetNoteTextBox.Text)
        End Using
    End Sub

    ' The card-payment amount dialog hands its delay choice to the order screen, which checks the
    ' delay button of the same minutes.
    <Fact>
    Public Sub ADelayChosenInTheCardAmountDialog_ChecksTheSameDelayOnTheOrderScreen()
        Using run As New ScreenRun
            Dim order = My.Forms.frm_4_대리점주문_201803_통합
            run.Open(order)
            Using amount As New ZENNENO.frm_카드결제금액입력
                run.Open(amount)
                amount.Delay20Radio.PerformClick()
            End Using

            Assert.Equal(20, AppGlobals.GlobalState.SelectedDelay)
            Assert.True(order.R지연20.Checked)
            Assert.False(order.R지연10.Checked)
        End Using
    End Sub

    ' A delivery time of 6 to 10 minutes starts on the 10-minute choice (초기배달시간선택), so it
    ' rules out only the immediate and 5-minute choices.
    <Fact>
    Public Sub ADeliveryTimeOfSixToTenKeepsTheTenMinuteChoiceOpen()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_4_대리점주문_201803_통합
            run.Open(form)
            AppGlobals.GlobalState.DelayLevel = 3
            AppGlobals.GlobalState.BaseDelayLevel = 5
            Try
                ' Clicking a store row unlocks the tabs before its delay choices are shown.
                form.GetMainTabControl.Enabled = True
                form.지연시간표시하기()
                Assert.False(form.GetDelay5Radio.Enabled)
                Assert.True(form.GetDelay10Radio.Enabled)
            Finally
                AppGlobals.GlobalState.DelayLevel = 0
                AppGlobals.GlobalState.BaseDelayLevel = 0
            End Try
        End Using
    End Sub

    ' "Tax included" and "discount allowed" exclude each other: ticking one unticks the other.
    <Fact>
    Public Sub TaxIncludedAndDiscountAllowed_ExcludeEachOther()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_4_대리점주문_201803_통합
            run.Open(form)
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)

            form.allowDiscountCheckBox.Checked = True
            form.includeTaxCheckBox.Checked = True
            ScreenRun.Raise(form.includeTaxCheckBox, "OnMouseUp", click)
            Assert.False(form.allowDiscountCheckBox.Checked)

            form.allowDiscountCheckBox.Checked = True
            ScreenRun.Raise(form.allowDiscountCheckBox, "OnMouseUp", click)
            Assert.False(form.includeTaxCheckBox.Checked)
        End Using
    End Sub

    ' Closing the order screen only hides it for the next order: the instance stays, and the
    ' search text, tax/discount choices and typed destination are cleared. The program's exit
    ' (Application.Exit) is not held up by it.
    <Fact>
    Public Sub ClosingTheOrderScreen_HidesItAndClearsTheOrderInputs()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_4_대리점주문_201803_통합
            run.Open(form)
            form.GetSearchBox.Text = "역삼동"
            form.GetNoteTextBox.Text = "테헤란로"
            form.includeTaxCheckBox.Checked = True

            form.Close()

            Assert.False(form.IsDisposed)
            Assert.False(form.Visible)
            Assert.Equal("", form.GetSearchBox.Text)
            Assert.Equal("", form.GetNoteTextBox.Text)
            Assert.False(form.includeTaxCheckBox.Checked)

            Dim exiting As New FormClosingEventArgs(CloseReason.ApplicationExitCall, False)
            GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {exiting})
            Assert.False(exiting.Cancel)
        End Using
    End Sub

    ' Picking a destination in the area list hands its name to the destination boxes (locking
    ' the typed one) and its amount on.
    <Fact>
    Public Sub PickingADestinationInTheAreaList_HandsItsNameAndAmountOn()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_4_대리점주문_201803_통합
            run.Open(form)
            form.OrderGrid2.Rows.Clear()
            form.OrderGrid2.Rows.Add("역삼동 테헤란로", "3000", "3500")

            GetType(DataGridView).GetMethod("OnCellMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.OrderGrid2, {New DataGridViewCellMouseEventArgs(0, 0, 2, 2, New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))})

            Assert.Equal("역삼동 테헤란로", form.GetCustomerCodeBox.Text)
            Assert.Equal("역삼동 테헤란로", form.GetNoteTextBox.Text)
            Assert.False(form.GetNoteTextBox.Enabled)
            Assert.Equal(3500, AppGlobals.GlobalState.SelectedRowAmount)
        End Using
    End Sub

    ' "Search again" starts the destination search over once a store is chosen: the search text
    ' is emptied and opened, the suggestion list hidden and the chosen point dropped. With no
    ' store button chosen it only locks the district choice. (The tabs open on a click in the
    ' store list, as here; the list itself is read by hidden SQL.)
    <Fact>
    Public Sub SearchAgain_ClearsTheSearchOnceAStoreIsChosen()
        Using run As New ScreenRun
            Dim form = My.Forms.frm_4_대리점주문_201803_통합
            run.Open(form)
            form.GetMainTabControl.Enabled = True
            AppGlobals.GlobalState.현재대리점선택버턴값 = 0
            form.GetDealerComboBox.Enabled = True
            form.GetNoteTextBox.Text = "역삼"
            form.btn다시검색.PerformClick()
            Assert.False(form.GetDealerComboBox.Enabled)
            Assert.Equal("역삼", form.GetNoteTextBox.Text)

            AppGlobals.GlobalState.현재대리점선택버턴값 = 1
            AppGlobals.GlobalState.선택된위도 = 37
            form.GetNoteTextBox.Enabled = False
            form.GetSuggestionList.Visible = True
            form.btn다시검색.PerformClick()

            Assert.Equal("", form.GetNoteTextBox.Text)
            Assert.True(form.GetNoteTextBox.Enabled)
            Assert.False(form.GetSuggestionList.Visible)
            Assert.Equal(0, AppGlobals.GlobalState.선택된위도)
        End Using
    End Sub

    ' A store's set-up reads the district prefixes of the login's city: the first four
    ' characters of each district, without an error box.
    <Fact>
    Public Sub TheDistrictPrefixes_AreReadForTheLoginsCity()
        Using run As New ScreenRun
            Dim db As ZENNENO.DBClass = DataAccess2.ServerRegistry.Server01
            db.ExecuteSQL("insert into dan_bj_gugun (city, gugun) values ('서울 tsdo_store', '강남구역삼')")
            Try
                Dim form = My.Forms.frm_4_대리점주문_201803_통합
                run.Open(form)
                run.Messages.Clear()

                form.배달가능동_동앞지역_읽어오기()

                Assert.DoesNotContain("주문처리 디비 오류", run.Messages)
                Assert.Equal("강남구역", CStr(form.GetDataGridView4.Rows(0).Cells(0).Value))
            Finally
                db.ExecuteSQL("delete from dan_bj_gugun where city = '서울 tsdo_store'")
            End Try
        End Using
    End Sub
End Class

<Collection("Core screens")>
Public Class OrderLocationChangeTests

    ' The main screen's order list shows the default instance to change an order's or store's
    ' location. The load lays out the call buttons, fills the fields from the hand-on values,
    ' picks the detail choice and locks the start address; the map waits for the next showing.
    <Fact>
    Public Sub OpeningTheLocationChange_FillsTheStoreLayoutAndShowsTheDetailChoice()
        Using run As New ScreenRun
            AppGlobals.GlobalState.SkipForDay = True
            Dim form = My.Forms.frm_대리점_상점_주문위치변경_2016통합
            run.Open(form)

            Assert.True(form.Visible)
            Assert.True(form.cmb_세부설정확인.Visible)
            Assert.Equal(0, form.cmb_세부설정확인.SelectedIndex)
            Assert.False(form.txt_출발주소.Enabled)
            Assert.True(form.ActiveCheckBox.Enabled)
        End Using
    End Sub

    ' Picking a store in the store list fills the store's address and ID boxes from the row and
    ' locks the ID.
    <Fact>
    Public Sub PickingAStoreInTheList_FillsItsAddressAndLocksItsId()
        Using run As New ScreenRun
            AppGlobals.GlobalState.SkipForDay = True
            Dim form = My.Forms.frm_대리점_상점_주문위치변경_2016통합
            run.Open(form)
            form.dgv_상점List.Rows.Clear()
            form.dgv_상점List.Rows.Add("서울 강남구 역삼동 1", "7", "S001", "", "")
            form.tbID.Enabled = True

            GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.dgv_상점List, {New DataGridViewCellMouseEventArgs(0, 0, 2, 2, New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))})

            Assert.Equal("서울 강남구 역삼동 1", form.tb상점주소.Text)
            Assert.Equal("서울 강남구 역삼동 1", form.tbID.Text)
            Assert.False(form.tbID.Enabled)
        End Using
    End Sub

    ' The number pad types its digits into the area search and the back key takes the last off.
    <Fact>
    Public Sub NumberPad_TypesDigitsIntoTheAreaSearch_AndBackKeyRemovesTheLast()
        Using run As New ScreenRun
            AppGlobals.GlobalState.SkipForDay = True
            Dim form = My.Forms.frm_대리점_상점_주문위치변경_2016통합
            run.Open(form)
            form.txt_guyek_search.Text = ""

            form._num1Button.PerformClick()
            form._num0Button.PerformClick()
            form._num9Button.PerformClick()
            Assert.Equal("109", form.txt_guyek_search.Text)

            form._numBkButton.PerformClick()
            Assert.Equal("10", form.txt_guyek_search.Text)
        End Using
    End Sub

    ' Picking the group of other initials (code 16) lists the places whose name starts outside ㄱ
    ' to ㅎ; a place whose name is empty or missing is left out of the list.
    <Fact>
    Public Sub PickingAnInitialGroup_ListsItsPlaces_AndLeavesOutThoseWithoutAName()
        Using run As New ScreenRun
            AppGlobals.GlobalState.SkipForDay = True
            Dim form = My.Forms.frm_대리점_상점_주문위치변경_2016통합
            run.Open(form)
            Dim places As New System.Data.DataTable
            For c = 0 To 12
                places.Columns.Add("c" & c)
            Next
            For Each name In {"A", "ㄴ", Nothing, ""}
                Dim row = places.Rows.Add()
                For c = 0 To 12
                    row(c) = name & c
                Next
                row(2) = If(name, CObj(DBNull.Value))
            Next
            form.GetLocationGrid.DataSource = places
            GetType(ZENNENO.frm_대리점_상점_주문위치변경_2016통합).GetField("_rowCount", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(form, form.GetLocationGrid.RowCount)

            form.동선택후_아파트즐겨찾기_DATA배치를_가나다로_변경하기(16)

            Assert.Equal(1, form.GetLocationGrid2.RowCount)
            Assert.Equal("A3", form.GetLocationGrid2.Rows(0).Cells(1).Value)
        End Using
    End Sub

    ' Confirming the destination (the step both order paths take first) regroups the number in the
    ' location input; a ten-digit number and an eleven-digit mobile number keep every digit, in the
    ' box and in the destination handed on.
    <Fact>
    Public Sub ConfirmingTheDestination_KeepsEveryDigitOfATenOrElevenDigitNumber()
        Using run As New ScreenRun
            AppGlobals.GlobalState.SkipForDay = True
            Dim form = My.Forms.frm_대리점_상점_주문위치변경_2016통합
            run.Open(form)

            For Each number As String In {"0311234567", "01012345678"}
                form.LocationInput.Text = number
                form.목적지추가내용_선결제_쿠폰결제_목적지추가확인_거리요금제()

                Assert.Equal(number, form.LocationInput.Text)
                Assert.Contains(number, AppGlobals.GlobalState.CustomerDestination)
            Next
        End Using
    End Sub

    ' An apartment read that fails before the place list was ever filled (here the hidden query
    ' text makes every read fail) leaves the list empty instead of throwing.
    <Fact>
    Public Sub AFailedFirstApartmentRead_LeavesThePlaceListEmpty()
        Using run As New ScreenRun
            AppGlobals.GlobalState.SkipForDay = True
            Dim form = My.Forms.frm_대리점_상점_주문위치변경_2016통합
            run.Open(form)

            form.아파트읽어오기("역삼", 0)

            Assert.Equal(0, form.GetLocationGrid.RowCount)
        End Using
    End Sub
End Class

<Collection("Core screens")>
Public Class QuickErrandTests

    Private Shared Sub CreateCustomerTable()
        Dim db As ZENNENO.DBClass = DataAccess2.ServerRegistry.Server01
        db.ExecuteSQL("drop table if exists " & ScreenRun.LoginStore)
        db.ExecuteSQL("create table " & ScreenRun.LoginStore & " ([Index] int, [Name] nvarchar(50), [Tel] nvarchar(20), [Company] nvarchar(50), [SourceAddress] nvarchar(100), [AddressBk] nvarchar(100), [RecipientAddress] nvarchar(100), [RecipientName] nvarchar(50), [RecipientCompany] nvarchar(50), [RecipientTel] nvarchar(20), [LandLordTel] nvarchar(20), [LandLordName] nvarchar(50))")
        db.ExecuteSQL("insert into " & ScreenRun.LoginStore & " ([Index],[Name],[Tel],[LandLordTel]) values (2, N'김퀵', '0212345678', '01011112222')")
        db.ExecuteSQL("insert into " & ScreenRun.LoginStore & " ([Index],[Name],[Tel],[LandLordTel]) values (1, N'이심부름', '0298765432', '01033334444')")
    End Sub

    ' The main screen's quick-errand menu shows the default instance: the title names the login's
    ' store and the customers of the store's customer table are listed in index order. An exception
    ' that the load leaves goes to a handler, as in the program (Mono's default ends the program).
    <Fact>
    Public Sub OpeningQuickErrands_ListsTheStoreCustomersUnderTheStoreTitle()
        Using run As New ScreenRun, handlerErrors As New HandlerExceptionLog()
            CreateCustomerTable()
            Dim form = My.Forms.frm_41_퀵심부름_2023
            run.Open(form)

            Assert.True(form.Visible)
            Assert.Equal("퀵 심부름 : " & ScreenRun.LoginStore, form.Text)
            Assert.Equal(2, form.ErrandGrid.Rows.Cast(Of DataGridViewRow)().Count(Function(row) Not row.IsNewRow))
            Assert.Equal("이심부름", CStr(form.ErrandGrid.Rows(0).Cells(1).Value))
            Assert.Empty(run.Messages)
        End Using
    End Sub

    ' A store whose customer table holds no customer: the screen opens with an empty customer
    ' list (it offers no row for adding) and its load leaves no exception.
    <Fact>
    Public Sub OpeningQuickErrands_ForAStoreWithoutCustomers_ListsNoneAndLeavesNoException()
        Using run As New ScreenRun, handlerErrors As New HandlerExceptionLog()
            CreateCustomerTable()
            DataAccess2.ServerRegistry.Server01.ExecuteSQL("delete from " & ScreenRun.LoginStore)
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)

            Assert.True(form.Visible)
            Assert.Empty(handlerErrors.Exceptions)
            Assert.Equal(0, form.ErrandGrid.RowCount)
        End Using
    End Sub

    ' The pickup's existing-customer search shows the customer search, marks the pickup choice
    ' and reads the store's customer list; an empty list leaves nothing to go through (the list
    ' offers no row for adding) and nothing fails.
    <Fact>
    Public Sub PickupExistingCustomerSearch_WithAnEmptyCustomerList_ReadsItWithoutFailing()
        Using run As New ScreenRun
            DataAccess2.ServerRegistry.Server01.ExecuteSQL("delete from 고객리스트")
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)

            form.PickupExistingCustomerSearchButton.PerformClick()

            Assert.True(form.PickupRadio.Checked)
            Assert.NotNull(form.HistoryGrid.DataSource)
            Assert.Equal(0, form.HistoryGrid.RowCount)
        End Using
    End Sub

    ' On the pickup customers (the search's start), ticking the drop-off customers reads the
    ' customer list and lists it for drop-offs (mode 1).
    <Fact>
    Public Sub TickingDropoffCustomers_FromThePickupCustomers_ListsForDropoffs()
        Using run As New ScreenRun
            DataAccess2.ServerRegistry.Server01.ExecuteSQL("delete from 고객리스트")
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)
            Dim mode = GetType(ZENNENO.frm_41_퀵심부름_2023).GetField("IndexValue13", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.Equal(0, mode.GetValue(form))

            form.DropoffCustomerRadio.Checked = True

            Assert.NotNull(form.HistoryGrid.DataSource)
            Assert.Equal(1, mode.GetValue(form))
        End Using
    End Sub

    ' On the drop-off customers, ticking the pickup customers goes on to read and list the
    ' customers again: the drop-off list shown is not kept (the customer list is empty here, so
    ' the new list is empty).
    <Fact>
    Public Sub TickingPickupCustomers_FromTheDropoffCustomers_ListsThemAgain()
        Using run As New ScreenRun
            DataAccess2.ServerRegistry.Server01.ExecuteSQL("delete from 고객리스트")
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)
            form.DropoffCustomerRadio.Checked = True
            form.PickupDropoffAllGrid.Columns.Add("c0", "c0")
            form.PickupDropoffAllGrid.Rows.Add("drop-off customer")

            form.PickupCustomerRadio.Checked = True

            Assert.Equal(0, form.PickupDropoffAllGrid.Rows.Cast(Of DataGridViewRow)().Count(Function(row) Not row.IsNewRow))
        End Using
    End Sub

    ' The swap button exchanges pickup and drop-off (name, phone, address and the search text);
    ' "same as pickup" copies the pickup onto the drop-off.
    <Fact>
    Public Sub SwapExchangesPickupAndDropoff_AndSameAsPickupCopiesIt()
        Using run As New ScreenRun
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)
            form.txt_Q_출발지_고객명.Text = "출발상점"
            form.PickupPhoneBox.Text = "0211112222"
            form.PickupAddressBox.Text = "서울 강남구 역삼동 1"
            form.NoteBox.Text = "출발메모"
            form.DropoffCustomerNameBox.Text = "도착고객"
            form.DropoffPhoneBox.Text = "01033334444"
            form.DropoffAddressBox.Text = "서울 서초구 서초동 2"
            form.SearchBox.Text = "도착메모"

            form.SwapPickupDropoffButton.PerformClick()

            Assert.Equal("도착고객", form.txt_Q_출발지_고객명.Text)
            Assert.Equal("01033334444", form.PickupPhoneBox.Text)
            Assert.Equal("서울 서초구 서초동 2", form.PickupAddressBox.Text)
            Assert.Equal("도착메모", form.NoteBox.Text)
            Assert.Equal("출발상점", form.DropoffCustomerNameBox.Text)
            Assert.Equal("0211112222", form.DropoffPhoneBox.Text)
            Assert.Equal("서울 강남구 역삼동 1", form.DropoffAddressBox.Text)
            Assert.Equal("출발메모", form.SearchBox.Text)

            form.SameAsPickupButton.PerformClick()

            Assert.Equal("도착고객", form.DropoffCustomerNameBox.Text)
            Assert.Equal("01033334444", form.DropoffPhoneBox.Text)
            Assert.Equal("서울 서초구 서초동 2", form.DropoffAddressBox.Text)
            Assert.Equal("도착메모", form.SearchBox.Text)
        End Using
    End Sub

    ' "New input" clears the errand being entered: pickup and drop-off, the customer's mobile,
    ' the charge total and the cargo choice.
    <Fact>
    Public Sub NewInput_ClearsTheErrandBeingEntered()
        Using run As New ScreenRun
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)
            form.GetPhoneBox.Text = "출발상점"
            form.GetAddressBox.Text = "서울 강남구 역삼동 1"
            form.GetCommentBox.Text = "도착고객"
            form.GetInputTextBox01.Text = "01012345678"
            form.TotalAmountLabel.Text = "4,500"
            form.MediumCargoButton.PerformClick()

            form.NewInputButton.PerformClick()

            Assert.Equal("", form.GetPhoneBox.Text)
            Assert.Equal("", form.GetAddressBox.Text)
            Assert.Equal("", form.GetCommentBox.Text)
            Assert.Equal("", form.GetInputTextBox01.Text)
            Assert.Equal("", form.TotalAmountLabel.Text)
            Assert.Equal(Drawing.Color.White, form.MediumCargoButton.BackColor)
        End Using
    End Sub

    ' Enter in the pickup phone box checks the number's length: a short number is warned about
    ' once and cleared on the second Enter; a full number passes without a word.
    <Fact>
    Public Sub EnterInThePickupPhone_WarnsOfAShortNumberThenClearsIt()
        Using run As New ScreenRun
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)
            run.Messages.Clear()
            Dim enter As New KeyPressEventArgs(ChrW(Keys.Enter))

            form.NoteInput.Text = "02-123-456"
            ScreenRun.Raise(form.NoteInput, "OnKeyPress", enter)
            Assert.Equal({"연락처[전화번호] 글자수 확인"}, run.Messages)
            Assert.Equal("02-123-456", form.NoteInput.Text)

            ScreenRun.Raise(form.NoteInput, "OnKeyPress", enter)
            Assert.Equal("", form.NoteInput.Text)

            form.NoteInput.Text = "02-1234-5678"
            ScreenRun.Raise(form.NoteInput, "OnKeyPress", enter)
            Assert.Single(run.Messages)
            Assert.Equal("02-1234-5678", form.NoteInput.Text)
        End Using
    End Sub

    ' Typing a charge adds the distance, waiting and other surcharges into the shown total.
    <Fact>
    Public Sub TypingACharge_ShowsTheSumOfTheSurcharges()
        Using run As New ScreenRun
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)
            form.DistanceSurchargeInput.Text = "3,000"
            form.WaitingSurchargeInput.Text = "0"
            form.OtherSurchargeInput.Text = "1500"

            ScreenRun.Raise(form.OtherSurchargeInput, "OnKeyUp", New KeyEventArgs(Keys.D0))

            Assert.Equal("4,500", form.TotalAmountLabel.Text)
        End Using
    End Sub

    ' Saving a new customer: refused without phone and address, refused when the store's customer
    ' list already holds the mobile number, else the customer is written as a quick-errand
    ' customer (kind 2) of the login's store and the screen says so.
    <Fact>
    Public Sub SavingANewCustomer_WritesTheCustomerOfTheStore()
        Using run As New ScreenRun
            Dim db As ZENNENO.DBClass = DataAccess2.ServerRegistry.Server01
            db.ExecuteSQL("drop table if exists " & ScreenRun.LoginStore)
            db.ExecuteSQL("delete from 거래처G")
            db.ExecuteSQL("delete from 고객관리")
            db.ExecuteSQL("insert into 고객관리 (고객관리번호, 고객전화, 출발지_지점명) values (1, '01055556666', '" & ScreenRun.LoginStore & "')")
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)
            form.InputTextBox.Text = "한빛상사"
            form.get_DetailTextBox.Text = "서울 중구 을지로 1"
            run.Messages.Clear()

            form.CustomerInfoSaveButton.PerformClick()
            Assert.Equal({"필수내용이 없음 ㅠㅡ"}, run.Messages)

            form.get_ContactTextBox.Text = "0212345678"
            form.GetInputTextBox01.Text = "01055556666"
            form.CustomerInfoSaveButton.PerformClick()
            Assert.StartsWith("우측 고객명단에 존재합니다 !!", run.Messages.Last())
            Assert.Equal("0", db.GetOneValue("select count(*) from 거래처G"))

            form.GetInputTextBox01.Text = "01077778888"
            form.CustomerInfoSaveButton.PerformClick()

            Assert.Contains("고객명단 추가완료 !!", run.Messages)
            Assert.Equal("0212345678", db.GetOneValue("select 호출명칭 from 거래처G where 회원사명 = N'한빛상사' and 자료구분0_상점1_고객2 = 2 and 고객사내코드 = '" & ScreenRun.LoginStore & "'"))
        End Using
    End Sub

    ' Registering a call whose customers are not stored yet saves them, the drop-off customer with
    ' the call's drop-off company; a second call with the same customers finds both saved rows and
    ' updates them instead of saving the customers again.
    <Fact>
    Public Sub RegisteringCalls_SavesNewCustomersOnceWithTheCallsDropoffCompany()
        Using run As New ScreenRun
            Dim db As ZENNENO.DBClass = DataAccess2.ServerRegistry.Server01
            db.ExecuteSQL("delete from t_심부름퀵고객DB")
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)
            Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            GetType(ZENNENO.frm_41_퀵심부름_2023).GetField("ClientName", flags).SetValue(form, "출발상점")
            GetType(ZENNENO.frm_41_퀵심부름_2023).GetField("DeliveryTime", flags).SetValue(form, "도착고객")
            GetType(ZENNENO.frm_41_퀵심부름_2023).GetField("DeliveryLocation", flags).SetValue(form, "01033334444")
            GetType(ZENNENO.frm_41_퀵심부름_2023).GetField("DropoffCompany", flags).SetValue(form, "한빛상사")
            For Each callKey As String In {"첫콜", "둘째콜"}
                GetType(ZENNENO.frm_41_퀵심부름_2023).GetField("CallRecordKey", flags).SetValue(form, callKey)
                form.Q_콜_신규등록_2023()
            Next

            Assert.Equal("2", db.GetOneValue("select count(*) from t_심부름퀵고객DB"))
            Assert.Equal("한빛상사", db.GetOneValue("select 회사일반 from t_심부름퀵고객DB where 출발지 = N'도착고객'"))
            Assert.Equal("둘째콜", db.GetOneValue("select 상태표시 from t_심부름퀵고객DB where 출발지 = N'도착고객' and 구분 = N'도착지'"))
        End Using
    End Sub

    ' The cargo, dispatch, trip-kind and confirmation choices each light only the button chosen
    ' in their group.
    <Fact>
    Public Sub ChoosingAnOption_LightsOnlyThatButtonOfItsGroup()
        Using run As New ScreenRun
            Dim form As New ZENNENO.frm_41_퀵심부름_2023
            run.Open(form)

            form.MediumCargoButton.PerformClick()
            form.LargeCargoButton.PerformClick()
            form.DesignatedDispatchButton.PerformClick()
            form.OneWayButton.PerformClick()
            form.PickupBusinessNameButton.PerformClick()

            Assert.Equal(Drawing.Color.Yellow, form.LargeCargoButton.BackColor)
            Assert.Equal(Drawing.Color.White, form.MediumCargoButton.BackColor)
            Assert.Equal(Drawing.Color.Yellow, form.DesignatedDispatchButton.BackColor)
            Assert.Equal(Drawing.Color.White, form.DirectDispatchButton.BackColor)
            Assert.Equal(Drawing.Color.Yellow, form.OneWayButton.BackColor)
            Assert.Equal(Drawing.Color.White, form.RoundTripButton.BackColor)
            Assert.Equal(Drawing.Color.Yellow, form.PickupBusinessNameButton.BackColor)
            Assert.Equal(Drawing.Color.White, form.RecipientButton.BackColor)
        End Using
    End Sub
End Class
