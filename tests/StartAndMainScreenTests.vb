' The program's start: the login form as My.Application makes it its main form, and the main screen
' as the login opens it after a good code. The forms run under Xvfb; the main screen reads the SQL
' Server replacement (stubs/start-services) through the servers the login points at it.
Imports System.Windows.Forms

' Closes the message boxes and dialogs that a job opens while the test waits in it, from a timer on
' the UI thread (MsgBox blocks the thread that called it). It records each message box's text.
Friend Class OpenDialogCloser
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 50}
    Private ReadOnly _handleDialog As Func(Of Form, Boolean)
    Public ReadOnly Messages As New List(Of String)

    ' handleDialog gets each other form that opens modally; it returns True once it has done the
    ' dialog's part (typed, clicked), and the form is not handed to it again.
    Public Sub New(Optional ByVal handleDialog As Func(Of Form, Boolean) = Nothing)
        _handleDialog = handleDialog
        AddHandler _timer.Tick, AddressOf OnTick
        _timer.Start()
    End Sub

    Private ReadOnly _handled As New HashSet(Of Form)

    Private Sub OnTick(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If form.GetType().Name = "MessageBoxForm" Then
                If form.Visible AndAlso Not _handled.Contains(form) Then
                    _handled.Add(form)
                    Messages.Add(MessageText(form))
                    form.DialogResult = DialogResult.OK
                    form.Close()
                End If
            ElseIf _handleDialog IsNot Nothing AndAlso form.Modal AndAlso form.Visible AndAlso Not _handled.Contains(form) Then
                If _handleDialog(form) Then _handled.Add(form)
            End If
        Next
    End Sub

    ' Mono's message box keeps its text in a field; its caption is the form's Text.
    Private Shared Function MessageText(ByVal box As Form) As String
        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If field Is Nothing Then Return box.Text
        Return CStr(field.GetValue(box))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

' What the program's thread-exception handler (My/ApplicationEvents.vb) does with an exception that
' an event handler leaves: the program goes on. Here the exception is kept instead of shown.
Friend Class HandlerExceptionLog
    Implements IDisposable

    Public ReadOnly Exceptions As New List(Of Exception)

    Public Sub New()
        AddHandler Application.ThreadException, AddressOf OnThreadException
    End Sub

    Private Sub OnThreadException(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Exceptions.Add(e.Exception)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf OnThreadException
    End Sub
End Class

' The program's own My.Forms: the default instance of a form, as the program's code names it (the
' test assembly has a My namespace of its own).
Friend NotInheritable Class AppForms
    Public Shared Function DefaultInstance(Of T As Form)() As T
        Dim myProject As Type = GetType(ZENNENO.DBClass).Assembly.GetType("My.MyProject")
        Dim forms As Object = myProject.GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function
End Class

Public Class StartAndMainScreenTests

    ' The login form is the main form of My.Application; a code that no agency holds is refused with
    ' the login's own message, the code box is emptied and the main screen stays closed. (Its Load
    ' lists the files of a hidden, empty folder path and raises; the program's handler goes on.)
    <Fact>
    Public Sub TheLoginOpensAsTheMainFormAndRefusesAnUnknownCode()
        Dim handlerErrors As New HandlerExceptionLog()
        Dim login As ZENNENO.Frm_0_대리점암호입력 = AppForms.DefaultInstance(Of ZENNENO.Frm_0_대리점암호입력)()
        Try
            login.Show()
            Application.DoEvents()
            Assert.True(login.Visible)

            login.IdTextBox.Text = "agent1"
            login.PasswordTextBox.Text = "1234"
            Using closer As New OpenDialogCloser()
                login.ConfirmButton.PerformClick()
                Assert.Equal({"등록되지 않은 코드입니다."}, closer.Messages.ToArray())
            End Using
            Assert.Equal("", login.PasswordTextBox.Text)
            Assert.True(login.Visible)
            Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is ZENNENO.frm_0_0대리점관리자용)
        Finally
            handlerErrors.Dispose()
            login.Close()
            login.Dispose()
        End Try
    End Sub

    ' Behind the licence check: the main screen opens as the login opens it after a good code, with
    ' the servers pointed at the database as the login's settings read points them, and shows its
    ' tab pages.
    <Fact(Skip:="The main screen cannot be created while the hidden strings are empty: its field initializers (ZENNENO/frm_0_0대리점관리자용.vb, _selectedDate and _cutoffDate) pass a hidden string to DateAdd as the interval.")>
    Public Sub TheMainScreenOpensBehindTheLicenceCheckAndShowsItsTabs()
        ServerLauncher.ServerSetup.Configure()
        Dim handlerErrors As New HandlerExceptionLog()
        Dim main As ZENNENO.frm_0_0대리점관리자용 = AppForms.DefaultInstance(Of ZENNENO.frm_0_0대리점관리자용)()
        Try
            Using closer As New OpenDialogCloser()
                ' The login shows it under its On Error Resume Next: an exception that the screen's
                ' Shown handlers leave ends there.
                Try
                    main.Show()
                Catch ex As Exception
                    handlerErrors.Exceptions.Add(ex)
                End Try
                Application.DoEvents()
            End Using
            Assert.True(main.Visible)
            Assert.True(main.MainTabControl.Visible)
            Assert.NotEmpty(main.MainTabControl.TabPages)
            Assert.Same(main, main.MainTabControl.TabPages(0).FindForm())
        Finally
            ' Closing the main screen ends the program (its FormClosing runs ExitApplication), so the
            ' test only hides and disposes it.
            main.Hide()
            main.Dispose()
            handlerErrors.Dispose()
        End Try
    End Sub

    ' The main screen cannot be created (above), so its handlers run on an instance made without its
    ' constructor; each test hands it the boxes its handler reads.
    Private Shared Function MainScreenWithoutConstructor() As ZENNENO.frm_0_0대리점관리자용
        Dim main As ZENNENO.frm_0_0대리점관리자용 = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(ZENNENO.frm_0_0대리점관리자용)), ZENNENO.frm_0_0대리점관리자용)
        GC.SuppressFinalize(main)
        Return main
    End Function

    Private Shared Function MainScreenHandler(name As String) As Reflection.MethodInfo
        Return GetType(ZENNENO.frm_0_0대리점관리자용).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
    End Function

    ' The main screen's one-touch pickup box saves the agency's one-touch setting: ON stores 1, OFF
    ' clears it, and the store-charge setting of the same member stays as it was. The screen cannot be
    ' created (above), so its click handler runs on an instance made without its constructor, given
    ' the two boxes the save reads.
    <Fact>
    Public Sub TheOneTouchBoxSavesTheOneTouchSettingOnAndOff()
        AfterLogin()
        Dim member As String = Unique("MT")
        AppGlobals.GlobalState.DatabaseName = member
        Exec("insert into t_Member (MT_ID, ONE_TOUCH_SELECT_ORDER, BEFORE_CHARGE) values (@p0, NULL, '0, ')", member)
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        Try
            main.ActiveCheck = New CheckBox()
            main.CheckBoxEight = New CheckBox()
            Dim click As Reflection.MethodInfo = MainScreenHandler("Ck_원터치콜잡기_Click")
            Dim stored As Func(Of Object()) = Function() Rows("select ONE_TOUCH_SELECT_ORDER, BEFORE_CHARGE from t_Member where MT_ID = @p0", member).Rows(0).ItemArray

            main.CheckBoxEight.Checked = True
            Answering(DialogResult.Yes, Sub() click.Invoke(main, New Object() {main.CheckBoxEight, EventArgs.Empty}))
            Assert.Equal("원터치콜잡기 기능을 ON 하시겠습니까?", Shown(0))
            Assert.Equal(New Object() {"1", "0, "}, stored())

            main.CheckBoxEight.Checked = False
            Answering(DialogResult.Yes, Sub() click.Invoke(main, New Object() {main.CheckBoxEight, EventArgs.Empty}))
            Assert.Equal("원터치콜잡기 기능을 OFF 하시겠습니까?", Shown(0))
            Assert.Equal(New Object() {DBNull.Value, "0, "}, stored())
        Finally
            Exec("delete from t_Member where MT_ID = @p0", member)
        End Try
    End Sub

    ' The main screen's distance setting save: when the update fails (this database has no such
    ' column), the failure message is shown and the save ends there, before the log entry, the
    ' push to the drivers and the refresh. The handler runs on an instance made without its
    ' constructor, as above, given the two boxes it reads.
    <Fact>
    Public Sub AFailedDistanceSettingSaveShowsTheFailureAndGoesNoFurther()
        AfterLogin()
        Dim branch As String = AppGlobals.GlobalState.CurrentBranch
        AppGlobals.GlobalState.CurrentBranch = Unique("BR")
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        Try
            main.StatusComboBox3 = New ComboBox With {.Text = "선택"}
            main.RateInput = New NumberInputControl.NumberInput()
            Dim save As Reflection.MethodInfo = MainScreenHandler("SaveDistanceSettings")

            Answering(DialogResult.OK, Sub() save.Invoke(main, New Object() {Nothing, EventArgs.Empty}))
            Assert.Equal({"잠시 서버 처리실패.. 다시 시도 바람."}, Shown.ToArray())
        Finally
            AppGlobals.GlobalState.CurrentBranch = branch
        End Try
    End Sub

    ' The store statistics: a store's row of another agency (총량권구분) counts as a transfer, on the
    ' store's line and on the totals line.
    <Fact>
    Public Sub TheStoreStatisticsCountTheRowsOfAnotherAgencyAsTransfers()
        Dim agency As String = AppGlobals.GlobalState.DatabaseName
        AppGlobals.GlobalState.DatabaseName = "AG1"
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        Try
            main.FilterTextBox = New TextBox()
            main.summaryGrid = New DataGridView With {.AllowUserToAddRows = False}
            main.ItemGrid = New DataGridView With {.AllowUserToAddRows = False}
            For Each name As String In {"진행률", "평균기사", "총금액", "완료건수", "c4", "c5", "c6", "c7", "c8", "c9"}
                main.ItemGrid.Columns.Add(name, name)
            Next
            main.dealerGrid = New DataGridView With {.AllowUserToAddRows = False}
            For Each name As String In {"상점명", "총량권구분", "지점", "일자", "총량권금액", "건수", "완료건수", "미이관건수"}
                main.dealerGrid.Columns.Add(name, name)
            Next
            main.dealerGrid.Rows.Add("S1", "AG1", "B1", "1", "1000", "2", 1, 0)
            main.dealerGrid.Rows.Add("S1", "AG2", "B1", "1", "2000", "3", 1, 0)

            main.상점통계_20160426()
            Assert.Equal(2, main.ItemGrid.RowCount)
            Assert.Equal(1, CInt(main.ItemGrid.Rows(0).Cells(5).Value))
            Assert.Equal(1, CInt(main.ItemGrid.Rows(1).Cells(5).Value))
        Finally
            AppGlobals.GlobalState.DatabaseName = agency
        End Try
    End Sub

    ' A selected slip line whose cell is empty leaves that value empty, not at the value of the line
    ' read before it (the multi-select dispatch reads the lines one after another).
    <Fact>
    Public Sub ASelectedLineWithAnEmptyCellDoesNotKeepThePreviousLinesValue()
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        Dim values(34) As String
        GetType(ZENNENO.frm_0_0대리점관리자용).GetField("_rowValues", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(main, values)
        main.RowCopyValues = New String(34) {}
        main.accountGrid = New DataGridView With {.AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        For i As Integer = 0 To 34
            main.accountGrid.Columns.Add("c" & i, "")
        Next
        main.accountGrid.Rows.Add(Enumerable.Range(0, 35).Select(Function(i) CObj("A" & i)).ToArray())
        main.accountGrid.Rows.Add(Enumerable.Range(0, 35).Select(Function(i) If(i = 5, Nothing, CObj("B" & i))).ToArray())

        main.accountGrid.Rows(0).Selected = True
        main.선택라인자료_변수로_옮기기_20150526(0)
        Assert.Equal("A5", main.RowCopyValues(5))

        main.accountGrid.Rows(0).Selected = False
        main.accountGrid.Rows(1).Selected = True
        main.선택라인자료_변수로_옮기기_20150526(0)
        Assert.Equal("B4", main.RowCopyValues(4))
        Assert.Equal("", main.RowCopyValues(5))
    End Sub

    ' The balance settings save takes each amount from its own box: the fourth amount is the fourth
    ' box's, not the third's. The hidden strings are empty here, so the batch it sends fails.
    <Fact>
    Public Sub TheBalanceSettingsSaveTakesTheFourthAmountFromTheFourthBox()
        AfterLogin()
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        main.AmountInput1 = New NumberInputControl.NumberInput()
        main.AmountInput2 = New NumberInputControl.NumberInput()
        main.AmountInput3 = New NumberInputControl.NumberInput With {.Text = "300"}
        main.AmountInput4 = New NumberInputControl.NumberInput With {.Text = "400"}
        main.quantityInput2 = New NumberInputControl.NumberInput()
        main.BalanceInput = New NumberInputControl.NumberInput()
        main.TotalInput = New NumberInputControl.NumberInput()
        main.DiscountInput2 = New NumberInputControl.NumberInput()
        main.ActiveCheck = New CheckBox()
        Dim save As Reflection.MethodInfo = MainScreenHandler("SaveSettingsClick")

        Answering(DialogResult.OK, Sub() save.Invoke(main, New Object() {Nothing, EventArgs.Empty}))
        Assert.Equal(300, AppGlobals.GlobalState.AmountSetting3)
        Assert.Equal(400, AppGlobals.GlobalState.AmountSetting4)
    End Sub

    ' The mouse down on the slip grid with several lines selected keeps the count in slot 0 and
    ' each selected line's key after it, the first line's too.
    <Fact>
    Public Sub TheMouseDownOnSeveralLinesKeepsEveryLinesKeyAfterTheCount()
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        Dim fields As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim keys(100) As Integer
        GetType(ZENNENO.frm_0_0대리점관리자용).GetField("_keyColumnIndexes", fields).SetValue(main, keys)
        GetType(ZENNENO.frm_0_0대리점관리자용).GetField("_selectedStatusCode", fields).SetValue(main, 1)
        main.gridContextMenu = New ContextMenuStrip()
        main.accountGrid = New DataGridView With {.AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = True}
        main.accountGrid.Columns.Add("교육센타번호", "")
        For Each key As String In {"11", "22", "33"}
            main.accountGrid.Rows.Add(key)
        Next
        For Each row As DataGridViewRow In main.accountGrid.Rows
            row.Selected = True
        Next
        Dim mouseDown As Reflection.MethodInfo = MainScreenHandler("HandleGridMouseDown")

        mouseDown.Invoke(main, New Object() {main.accountGrid, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Assert.Equal(3, keys(0))
        Assert.Equal({11, 22, 33}, keys.Skip(1).Take(3).OrderBy(Function(k) k).ToArray())
    End Sub

    ' The store-charge box answered No: the box goes back unticked after the one question, and the
    ' change back asks nothing. (The handler is wired to the box's change as the screen wires it;
    ' the wiring stops after three changes so that a repeated question cannot go on for ever.)
    <Fact>
    Public Sub TheStoreChargeBoxAnsweredNoGoesBackWithoutAskingAgain()
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        main.CheckBox2 = New CheckBox()
        Dim changed As Reflection.MethodInfo = MainScreenHandler("OnStoreChargeCheckChanged")
        Dim calls As Integer = 0
        AddHandler main.CheckBox2.CheckedChanged,
            Sub(sender, e)
                calls += 1
                If calls <= 3 Then changed.Invoke(main, New Object() {sender, e})
            End Sub

        Answering(DialogResult.No, Sub() main.CheckBox2.Checked = True)
        Assert.Equal({"상점충전 사용이 체크되었습니다.  이 자료를 저장할까요?"}, Shown.ToArray())
        Assert.False(main.CheckBox2.Checked)
    End Sub

    ' The driver Wi-Fi box: ticking it and confirming refuses the drivers' Wi-Fi, so the refusal
    ' column is set to 1; clearing it and confirming writes 0. (The statement itself fails on this
    ' database, so the text is read back.)
    <Fact>
    Public Sub TheWifiRefusalBoxWritesTheRefusalAsChosen()
        AfterLogin()
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        main.ActiveCheck = New CheckBox()
        main.CheckBoxTwelve = New CheckBox With {.Checked = True}
        Dim changed As Reflection.MethodInfo = MainScreenHandler("HandleWifiCheckChanged")

        Answering(DialogResult.Yes, Sub() changed.Invoke(main, New Object() {main.CheckBoxTwelve, EventArgs.Empty}))
        Assert.Contains("기사와이파이사용거부 = 1", AppGlobals.GlobalState.TC_SQL_D)

        main.CheckBoxTwelve.Checked = False
        Answering(DialogResult.Yes, Sub() changed.Invoke(main, New Object() {main.CheckBoxTwelve, EventArgs.Empty}))
        Assert.Contains("기사와이파이사용거부 = 0", AppGlobals.GlobalState.TC_SQL_D)
    End Sub

    ' The assignment time limit prompt: a limit saved with the box ticked (stored with 1000 added)
    ' is what the box shows again when the prompt is later answered No, without the 1000, and an
    ' empty box does not stop the prompt. The update fails here (no such column), so the save ends
    ' at the failure message.
    <Fact>
    Public Sub TheTimeLimitPromptAnsweredNoShowsTheLimitLastConfirmed()
        AfterLogin()
        Dim last As Integer = AppGlobals.GlobalState.Frm_0_Show_Row_9_OLD
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        Try
            main.AmountInput = New NumberInputControl.NumberInput()
            main.ActiveCheckBox12 = New CheckBox With {.Checked = True}
            Dim save As Reflection.MethodInfo = MainScreenHandler("SaveCallDelaySetting")

            main.AmountInput.Text = "30"
            Answering(DialogResult.Yes, Sub() save.Invoke(main, New Object() {Nothing, EventArgs.Empty}))
            Assert.Equal({"설정하시겠습니까??", "잠시 서버 처리실패.. 다시 시도 바람."}, Shown.ToArray())

            main.AmountInput.Text = ""
            Answering(DialogResult.No, Sub() save.Invoke(main, New Object() {Nothing, EventArgs.Empty}))
            Assert.Equal({"설정하시겠습니까??"}, Shown.ToArray())
            Assert.Equal("30", main.AmountInput.TextNoComma)
        Finally
            AppGlobals.GlobalState.Frm_0_Show_Row_9_OLD = last
        End Try
    End Sub

    ' The agency charge history lists the charges between the start and the end date the user
    ' entered: a charge of January is not added to the March total. (The screen's table is made
    ' here for the test.)
    <Fact>
    Public Sub TheAgencyChargeHistoryListsTheEnteredDatesOnly()
        AfterLogin()
        Dim agency As String = AppGlobals.GlobalState.DatabaseName
        AppGlobals.GlobalState.DatabaseName = "7001"
        Exec("create table cing2140t (mbrn111 int NULL, mbrn112 nvarchar(50) NULL, cing214 nvarchar(10) NULL, cing212 int NULL, cing211 int NULL, regdate datetime NULL, cing215 nvarchar(50) NULL)")
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        Try
            Exec("insert into cing2140t values (7001, 'A1', '1', 100, 1, '2024-03-03 10:00', ''), (7001, 'A1', '1', 900, 9, '2024-01-10 10:00', '')")
            main.SelectionLabel = New Label()
            main.statusLabel10 = New Label()
            main.activeCheckBox5 = New CheckBox()
            main.dgvTOPUP_SOLD = New DataGridView With {.AllowUserToAddRows = False, .BindingContext = New BindingContext()}
            main.FourthMaskedTextBox = New MaskedTextBox With {.Text = "2024-03-01"}
            main.FifthMaskedTextBox = New MaskedTextBox With {.Text = "2024-03-05"}

            main.대리점충전내역보기20160520()
            Assert.Equal(1, main.dgvTOPUP_SOLD.RowCount)
            Assert.Equal(100, CInt(main.dgvTOPUP_SOLD.Rows(0).Cells("충전금액").Value))
        Finally
            Exec("drop table cing2140t")
            AppGlobals.GlobalState.DatabaseName = agency
        End Try
    End Sub

    ' Reading the selected rider into the fields: a rider whose option cells are empty gets those
    ' options off, not the options of the rider read before.
    <Fact>
    Public Sub ARiderWithEmptyOptionCellsDoesNotKeepThePreviousRidersOptions()
        Dim main As ZENNENO.frm_0_0대리점관리자용 = MainScreenWithoutConstructor()
        main.gridResults = New DataGridView With {.AllowUserToAddRows = False}
        For i As Integer = 0 To 23
            main.gridResults.Columns.Add("c" & i, "")
        Next
        Dim options As String() = {"블루_심야운영요금제옵션사용_20211213", "우천_요금제할증옵션대상_20220203", "주간하이킥사용설정2024", "우천하이킥사용설정2024"}
        For Each name As String In options
            main.gridResults.Columns.Add(name, name)
        Next
        main.gridResults.Rows.Add(Enumerable.Range(0, 28).Select(Function(i) CObj(If(i < 24, "A", "1"))).ToArray())
        main.gridResults.Rows.Add(Enumerable.Range(0, 28).Select(Function(i) If(i < 24, CObj("B"), DBNull.Value)).ToArray())
        Dim read As Func(Of Integer, Integer()) =
            Function(row)
                main.gridResults.CurrentCell = main.gridResults.Rows(row).Cells(0)
                Using New OpenDialogCloser()
                    main.기사_선택된_배달원자료_읽어오기()
                End Using
                Return {main.MaxFare, main.ConfirmFlag, main.AgFlag, main.BonusPoints}
            End Function

        Assert.Equal({1, 1, 1, 1}, read(0))
        Assert.Equal({0, 0, 0, 0}, read(1))
    End Sub

End Class
