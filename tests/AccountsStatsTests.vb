' Tests of the jobs of the virtual-account, charging, settlement and card screens and of the
' statistics, message, location, icon and tray-notice screens. Each screen is opened as its
' caller opens it after a good login (the servers pointed at the database of the settings, as the
' login does), its job is run through its own controls, and what it leaves is read back.
' Needs stubs/start-services running (the SQL Server replacement on 127.0.0.1:1433 with
' src/Database/schema.sql loaded, and the MQTT broker), and a display (xvfb-run).
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms

' What the screen tests share: the login's server setup, rows put in and read back with parameters,
' message boxes answered while a job runs, the program's default form instances and grid events.
Friend Module ScreenKit

    ' The login points every server at the database of the settings; the screens run behind it.
    Friend Sub AfterLogin()
        ServerLauncher.ServerSetup.Configure()
    End Sub

    ' The program's own connection to the database of the settings (Server01 after the login's setup).
    Private Function ConnectionString() As String
        AfterLogin()
        Return CStr(GetType(ZENNENO.DBClass).GetMethod("BuildConnectString", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(DataAccess2.ServerRegistry.Server01, Nothing))
    End Function

    Private Function Command(connection As SqlConnection, text As String, values() As Object) As SqlCommand
        Dim cmd As New SqlCommand(text, connection)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
        Return cmd
    End Function

    ' Runs one statement with @p0, @p1, ... bound to the values; returns the rows it touched.
    Friend Function Exec(text As String, ParamArray values() As Object) As Integer
        Using connection As New SqlConnection(ConnectionString())
            connection.Open()
            Using cmd As SqlCommand = Command(connection, text, values)
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Friend Function Rows(text As String, ParamArray values() As Object) As DataTable
        Using connection As New SqlConnection(ConnectionString())
            connection.Open()
            Using cmd As SqlCommand = Command(connection, text, values)
                Dim table As New DataTable
                Using reader As SqlDataReader = cmd.ExecuteReader()
                    table.Load(reader)
                End Using
                Return table
            End Using
        End Using
    End Function

    ' A value no other test uses, for the keys of the rows a test writes.
    Friend Function Unique(prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ' The texts of the message boxes the last Answering met, in order, and the other dialogs it
    ' cancelled.
    Friend ReadOnly Shown As New List(Of String)
    Friend ReadOnly Dialogs As New List(Of String)

    Private Function MessageText(box As Form) As String
        For Each field As FieldInfo In box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If field.FieldType Is GetType(String) AndAlso field.Name.IndexOf("text", StringComparison.OrdinalIgnoreCase) >= 0 Then
                Return CStr(field.GetValue(box))
            End If
        Next
        Return ""
    End Function

    ' Runs the job and answers each message box it opens with the answer; returns how many it met.
    Friend Function Answering(answer As DialogResult, job As Action) As Integer
        Dim met As New List(Of Form)
        Dim others As New List(Of Form)
        Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Shown.Clear()
        Dialogs.Clear()
        Using timer As New Timer With {.Interval = 40}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If Not box.Modal OrElse met.Contains(box) OrElse others.Contains(box) Then Continue For
                        If box.GetType().Name.IndexOf("MessageBox", StringComparison.OrdinalIgnoreCase) >= 0 Then
                            met.Add(box)
                            Shown.Add(MessageText(box))
                            box.DialogResult = answer
                        ElseIf Not before.Contains(box) Then
                            ' Any other dialog the job opens (a date picker, a password prompt) is
                            ' cancelled, so that no test waits on it.
                            others.Add(box)
                            Dialogs.Add(box.GetType().Name)
                            box.DialogResult = DialogResult.Cancel
                        End If
                    Next
                End Sub
            timer.Start()
            Try
                job()
            Finally
                timer.Stop()
            End Try
        End Using
        Return met.Count
    End Function

    ' The default instance under which the program (My.Forms) reaches a form.
    Friend Function DefaultInstance(Of T As Form)() As T
        Dim myProject As Type = GetType(ZENNENO.DBClass).Assembly.GetType("My.MyProject")
        Dim forms As Object = myProject.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ' The grid events the screens act on, raised as a click on the cell raises them.
    Friend Sub MouseUpOnCell(grid As DataGridView, row As Integer, column As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Dim args As New DataGridViewCellMouseEventArgs(column, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        GetType(DataGridView).GetMethod("OnCellMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {args})
    End Sub

    Friend Sub MouseDownOnCell(grid As DataGridView, row As Integer, column As Integer, Optional button As MouseButtons = MouseButtons.Left)
        Dim args As New DataGridViewCellMouseEventArgs(column, row, 1, 1, New MouseEventArgs(button, 1, 1, 1, 0))
        GetType(DataGridView).GetMethod("OnCellMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {args})
    End Sub

    ' The cells of a grid's rows as text, row by row.
    Friend Function GridText(grid As DataGridView) As List(Of String())
        Dim result As New List(Of String())
        For Each row As DataGridViewRow In grid.Rows
            If row.IsNewRow Then Continue For
            result.Add(row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) If(c.Value Is Nothing, "", c.Value.ToString())).ToArray())
        Next
        Return result
    End Function

    ' The program's folder as the screens name it (My.Application.Info.DirectoryPath of the program).
    Friend Function ProgramFolder() As String
        Dim myProject As Type = GetType(ZENNENO.DBClass).Assembly.GetType("My.MyProject")
        Dim application As Object = myProject.GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        Return application.Info.DirectoryPath
    End Function

    Friend Sub Pump(milliseconds As Integer)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        Do While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

End Module

<Collection("Screens")>
Public Class AmountEntryTests

    ' The order screens open 금액입력하기 for a fare and read what it hands back from
    ' GlobalState.AmountInputCancelled and GlobalState.EnteredAmount.
    <Fact>
    Public Sub ConfirmingAnAmountHandsItToTheOrderScreen_CancellingHandsNothing()
        AppGlobals.GlobalState.EnteredAmount = 0
        Using form As New ZENNENO.frm_금액입력하기
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.True(AppGlobals.GlobalState.AmountInputCancelled)
            form.txt금액.Text = "15000"
            form.Button2.PerformClick()
            Assert.False(AppGlobals.GlobalState.AmountInputCancelled)
            Assert.Equal(15000L, AppGlobals.GlobalState.EnteredAmount)
        End Using

        Using form As New ZENNENO.frm_금액입력하기
            Answering(DialogResult.OK, Sub() form.Show())
            form.txt금액.Text = "9000"
            form.Button1.PerformClick()
            Assert.True(AppGlobals.GlobalState.AmountInputCancelled)
        End Using
    End Sub

End Class

<Collection("Screens")>
Public Class CardAmountEntryTests

    Private Shared Sub Prepare(prepaidMode As Integer)
        AppGlobals.GlobalState.PrepaidMode = prepaidMode
        AppGlobals.GlobalState.InitialMode = 4
        AppGlobals.GlobalState.DelayLevel = 0
        AppGlobals.GlobalState.BaseDelayLevel = 0
    End Sub

    ' The order screen opens it for a card payment and reads IsConfirmed and PaymentAmount.
    <Fact>
    Public Sub TheKeypadBuildsTheAmountAndConfirmHandsItOn()
        Prepare(0)
        Using form As New ZENNENO.frm_카드결제금액입력
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.False(AppGlobals.GlobalState.IsConfirmed)
            For Each key As Button In {form.Digit1Button, form.Digit2Button, form.Digit5Button, form.Digit0Button, form.Digit0Button, form.Digit9Button}
                key.PerformClick()
            Next
            Assert.Equal("125,009", form.AmountInput.Text)
            form.BackspaceButton.PerformClick()
            form.BackspaceButton.PerformClick()
            Assert.Equal("1,250", form.AmountInput.Text)
            form.Digit0Button.PerformClick()
            form.ConfirmPaymentButton.PerformClick()
            Assert.True(AppGlobals.GlobalState.IsConfirmed)
            Assert.Equal(12500L, AppGlobals.GlobalState.PaymentAmount)
        End Using
    End Sub

    <Fact>
    Public Sub PrepaidModeHoldsConfirmUntilMoreThanAHundred_CancelHandsBackZero()
        Prepare(1)
        Try
            Using form As New ZENNENO.frm_카드결제금액입력
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.False(form.ConfirmPaymentButton.Enabled)
                form.AmountInput.Text = "100"
                Assert.False(form.ConfirmPaymentButton.Enabled)
                form.AmountInput.Text = "101"
                Assert.True(form.ConfirmPaymentButton.Enabled)
                form.CancelPaymentButton.PerformClick()
                Assert.False(AppGlobals.GlobalState.IsConfirmed)
                Assert.Equal(0L, AppGlobals.GlobalState.PaymentAmount)
            End Using
        Finally
            AppGlobals.GlobalState.PrepaidMode = 0
        End Try
    End Sub

    ' The delay level of the order (DelayLevel + BaseDelayLevel) rules out the shorter delivery times.
    <Fact>
    Public Sub TheOrderDelayLevelDisablesTheShorterDeliveryTimes()
        Prepare(0)
        AppGlobals.GlobalState.DelayEnabled = True
        AppGlobals.GlobalState.DelayLevel = 3
        AppGlobals.GlobalState.BaseDelayLevel = 9
        Try
            Using form As New ZENNENO.frm_카드결제금액입력
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.False(form.ImmediateDelayRadio.Enabled)
                Assert.False(form.Delay5Radio.Enabled)
                Assert.False(form.Delay10Radio.Enabled)
                Assert.True(form.Delay15Radio.Enabled)
                Assert.True(form.Delay50Radio.Enabled)

                ' A sum of 6 to 10 starts on the 10-minute option, so that option stays open.
                AppGlobals.GlobalState.BaseDelayLevel = 5
                form.지연시간표시하기()
                Assert.False(form.Delay5Radio.Enabled)
                Assert.True(form.Delay10Radio.Enabled)
            End Using
        Finally
            AppGlobals.GlobalState.DelayLevel = 0
            AppGlobals.GlobalState.BaseDelayLevel = 0
        End Try
    End Sub

    ' InitialMode 2 puts the saved delivery time back on its option.
    <Fact>
    Public Sub ASavedFiveMinuteDelayChecksTheFiveMinuteOption()
        Prepare(0)
        AppGlobals.GlobalState.InitialMode = 2
        AppGlobals.GlobalState.SavedDelay = 5
        Try
            Using form As New ZENNENO.frm_카드결제금액입력
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.True(form.Delay5Radio.Checked)
                Assert.False(form.Delay10Radio.Checked)
            End Using
        Finally
            AppGlobals.GlobalState.InitialMode = 1
            AppGlobals.GlobalState.SavedDelay = 0
        End Try
    End Sub

    ' When the dialog opens again with "immediate" left checked, the saved delay takes its option;
    ' the chosen and default delays stay as the order has them.
    <Fact>
    Public Sub ReopeningOnASavedDelay_KeepsTheChosenAndDefaultDelay()
        Prepare(0)
        Try
            Using form As New ZENNENO.frm_카드결제금액입력
                form.ImmediateDelayRadio.Checked = True
                AppGlobals.GlobalState.InitialMode = 2
                AppGlobals.GlobalState.SavedDelay = 10
                AppGlobals.GlobalState.SelectedDelay = 10
                AppGlobals.GlobalState.DefaultDelay = 10
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.True(form.Delay10Radio.Checked)
                Assert.Equal(10, AppGlobals.GlobalState.SelectedDelay)
                Assert.Equal(10, AppGlobals.GlobalState.DefaultDelay)
            End Using
        Finally
            AppGlobals.GlobalState.InitialMode = 1
            AppGlobals.GlobalState.SavedDelay = 0
            AppGlobals.GlobalState.SelectedDelay = 0
            AppGlobals.GlobalState.DefaultDelay = 0
            AppGlobals.GlobalState.DelayChanged = False
        End Try
    End Sub

End Class

' The card-terminal registration screens that store management opens (frm_0_0_상점관리A.
' 상점_카드_KCP_KICC_KIS_신청하기). Their gateways are billing services: the stand-in answers unpaid.
<Collection("Screens")>
Public Class CardRegistrationTests

    Private Shared Function OpenKcp() As ZENNENO.frm_카드접수_KCP_CALL25
        AfterLogin()
        AppGlobals.GlobalState.c_RecordName = "Seoul-ro 1"
        AppGlobals.GlobalState.c_CardNumber = "031-123-4567"
        AppGlobals.GlobalState.c_AccountNumber = ""
        AppGlobals.GlobalState.c_ValidDateYYMM = "1234567890"
        AppGlobals.GlobalState.c_Paid_Month = "Kim"
        AppGlobals.GlobalState.c_Scheduled_Date = "800101"
        Dim form As New ZENNENO.frm_카드접수_KCP_CALL25
        Answering(DialogResult.OK, Sub() form.Show())
        Return form
    End Function

    Private Shared Sub FillTheRest(form As ZENNENO.frm_카드접수_KCP_CALL25)
        form.GetTextBox11().Text = "Store One"
        form.GetKcpMobilePart1TextBox().Text = "010"
        form.GetKcpMobilePart2TextBox().Text = "1234"
        form.GetKcpMobilePart3TextBox().Text = "5678"
        form.GetCheckBox1().Checked = True
    End Sub

    <Fact>
    Public Sub KcpRegistrationSplitsTheStoreDataAndTheUnpaidAnswerRegistersNothing()
        Payment.CardGateway.Paid = False
        AppGlobals.GlobalState.LastBusinessNumber = ""
        Using form As ZENNENO.frm_카드접수_KCP_CALL25 = OpenKcp()
            ' The phone number and the business number are split into their boxes.
            Assert.Equal({"031", "123", "4567"}, {form.GetKcpPhonePart1TextBox().Text, form.GetKcpPhonePart2TextBox().Text, form.GetKcpPhonePart3TextBox().Text})
            Assert.Equal({"123", "45", "67890"}, {form.GetKcpBusinessNumberPart1TextBox().Text, form.GetKcpBusinessNumberPart2Input().Text, form.GetKcpBusinessNumberPart3Input().Text})
            Assert.Equal("Seoul-ro 1", form.GetTextBox10().Text)
            FillTheRest(form)

            Dim boxes As Integer = Answering(DialogResult.OK, Sub() form.KcpSubmitButton.PerformClick())

            Assert.Equal(1, boxes) ' only the "register?" question: every input check passed
            Assert.Equal(0, AppGlobals.GlobalState.InfoReg)
            Assert.Equal("", AppGlobals.GlobalState.LastBusinessNumber)
            Assert.True(form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub KcpInputChecksStopBeforeTheGateway()
        Payment.CardGateway.Paid = False
        Using form As ZENNENO.frm_카드접수_KCP_CALL25 = OpenKcp()
            FillTheRest(form)
            AppGlobals.GlobalState.InfoReg = 7

            ' A business number of other than ten digits.
            form.GetKcpBusinessNumberPart3Input().Text = "6789"
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.KcpSubmitButton.PerformClick()))
            Assert.Equal(7, AppGlobals.GlobalState.InfoReg)

            ' An expiry (birth date) shorter than six characters.
            form.GetKcpBusinessNumberPart3Input().Text = "67890"
            form.GetTextBox5().Text = "8001"
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.KcpSubmitButton.PerformClick()))
            Assert.Equal(7, AppGlobals.GlobalState.InfoReg)

            ' The agreement box left unchecked.
            form.GetTextBox5().Text = "800101"
            form.GetCheckBox1().Checked = False
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.KcpSubmitButton.PerformClick()))
            Assert.Equal(7, AppGlobals.GlobalState.InfoReg)

            ' All filled, but the question answered Cancel.
            form.GetCheckBox1().Checked = True
            Assert.Equal(1, Answering(DialogResult.Cancel, Sub() form.KcpSubmitButton.PerformClick()))
            Assert.Equal(7, AppGlobals.GlobalState.InfoReg)
        End Using
    End Sub

    ' The card intake check (ValidateInputButton) takes the zip code from the box the address search fills,
    ' so with every entry made it reaches the question.
    <Fact>
    Public Sub KcpIntakeTakesTheZipCodeTheAddressSearchFilled()
        Using form As ZENNENO.frm_카드접수_KCP_CALL25 = OpenKcp()
            AppGlobals.GlobalState.c_Ret_Found = True
            AppGlobals.GlobalState.c_Ret_ZipNo = "04524"
            AppGlobals.GlobalState.c_Ret_Address = "Seoul-ro 1"
            form.카드_주소검색_결과처리()
            form.GetKeyInputBox1().Text = "123" : form.GetKeyInputBox2().Text = "45" : form.GetKeyInputBox6().Text = "67890"
            form.GetCardNumberInput().Text = "1234567" : form.GetInstallmentInput().Text = "1234567"
            form.GetKeyInputBox3().Text = "1" : form.GetKeyInputBox5().Text = "1" : form.GetEntryTextBox1().Text = "1"
            form.GetMerchantInput().Text = "1" : form.GetBirthDateBox().Text = "1" : form.GetMemoBox().Text = "1"
            form.GetCustomerNameCombo().Items.Add("Kim") : form.GetCustomerNameCombo().Text = "Kim"
            form.GetOptionCheckBox().Checked = True
            ' The button stands on the input tab, which is not shown, so its click is raised directly.
            Assert.Equal(1, Answering(DialogResult.Cancel, Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.ValidateInputButton, New Object() {EventArgs.Empty})))
            Assert.StartsWith("아래의 내용으로 접수처리", Shown(0))
        End Using
    End Sub

    ' KS-NET registration: each missing or malformed entry is refused with its own message, and
    ' nothing is registered until the question is answered OK.
    <Fact>
    Public Sub KsNetInputChecksRefuseEachMissingEntry()
        AfterLogin()
        AppGlobals.GlobalState.RegisteredBusinessNo = ""
        Using form As New ZENNENO.frm_카드접수_KS_NET_CALL25
            Answering(DialogResult.OK, Sub() form.Show())
            Dim press As Func(Of String) =
                Function()
                    Assert.Equal(1, Answering(DialogResult.Cancel, Sub() form.SaveButton.PerformClick()))
                    Return Shown(0)
                End Function

            form.GetBusinessNumberPart1TextBox().Text = "123" : form.GetBusinessNumberPart2TextBox().Text = "45" : form.GetBusinessNumberPart3TextBox().Text = "6789"
            Assert.StartsWith("사업자번호앞-중간-뒤", press())
            form.GetBusinessNumberPart3TextBox().Text = "67890"
            form.GetResidentNumberPart1TextBox().Text = "8001"
            Assert.StartsWith("대표자[생년월일]앞 6자리", press())
            form.GetResidentNumberPart1TextBox().Text = "800101"
            Assert.StartsWith("사업자명을 입력하세요", press())
            form.GetBusinessNameBox().Text = "Store One"
            Assert.StartsWith("도로명+건물명+번지", press())
            form.GetBusinessAddressBox().Text = "Seoul-ro 1"
            Assert.StartsWith("전화번호를 입력하세요", press())
            form.GetPhonePart1TextBox().Text = "010"
            Assert.StartsWith("이메일을 입력하세요", press())
            form.GetMobilePart1TextBox().Text = "me"
            Assert.StartsWith("은행을 입력하세요", press())
            form.GetBankTextBox().Text = "Bank"
            Assert.StartsWith("KS-NET은 카드사고유번호(CATID)가 필요합니다", press())
            form.GetAgreeCheckBox2().Checked = True
            Assert.StartsWith("카드사 KS-NET KEY업데이트를 진행 하시겠습니까?", press())
            Assert.Equal("", AppGlobals.GlobalState.RegisteredBusinessNo)
        End Using
    End Sub

    ' KICC registration: a business number of other than ten digits is refused; a full one is
    ' checked against the KICC registrations and saved under the agency, the server time in WRITEDAY.
    <Fact>
    Public Sub KiccRegistrationRefusesAShortNumberAndSavesAFullOne()
        AfterLogin()
        ' The view strips separators from these with a hidden string (Replace("") throws), so they are empty.
        AppGlobals.GlobalState.DriverMobile = ""
        AppGlobals.GlobalState.EmergencyMobile = ""
        AppGlobals.GlobalState.BusinessNumber = ""
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Try
            Using form As New ZENNENO.frm_카드접수_KICC
                Answering(DialogResult.OK, Sub() form.Show())
                form.GetBusinessNumberPart1Box().Text = "123" : form.GetBusinessNumberPart2Box().Text = "45" : form.GetBusinessNumberPart3Box().Text = "678"
                Assert.Equal(1, Answering(DialogResult.OK, Sub() form.submitButton.PerformClick()))
                Assert.StartsWith("사업자번호앞-중간-뒤", Shown(0))
                form.GetBusinessNumberPart3Box().Text = "67890"
                Assert.Equal(0, Answering(DialogResult.OK, Sub() form.submitButton.PerformClick()))
                Dim saved As DataTable = Rows("select WRITEDAY from SJ_KICC_CreditCard_Sign where Txt_SaUpJa_No = @p0", agency)
                Assert.Equal(1, saved.Rows.Count)
                Assert.True(IsDate(saved.Rows(0)(0)))
            End Using
        Finally
            Exec("delete from SJ_KICC_CreditCard_Sign where Txt_SaUpJa_No = @p0", agency)
        End Try
    End Sub

End Class

' The main screen opens the branch deposit history (frm_0_0대리점관리자용: My.Forms.
' Frm_가상계좌_지사입출_내역보기.ShowDialog()).
<Collection("Screens")>
Public Class BranchDepositHistoryTests

    ' The deposit list itself (vi_가출금) is not read here: its CASE gives '연결실패' or a number, which
    ' the PostgreSQL behind the SQL Server replacement cannot type.
    <Fact>
    Public Sub OpeningSetsTodayAndListsTheBranches()
        Dim branch As String = Unique("B")
        Exec("insert into vi_가지사 (Aidx, A지사명) values (@p0, @p1)", branch, "Branch " & branch)
        Try
            Using form As New ZENNENO.Frm_가상계좌_지사입출_내역보기
                Answering(DialogResult.OK, Sub() form.Show())
                Dim today As String = Date.Today.ToString("yyyy-MM-dd")
                Assert.Equal(today, form.msk시작일자.Text)
                Assert.Equal(today, form.msk종료일자.Text)
                Assert.Contains(GridText(form.DBG_지사내역), Function(r) r(0) = "Branch " & branch & "<br>" & branch)

            End Using
        Finally
            Exec("delete from vi_가지사 where Aidx = @p0", branch)
        End Try
    End Sub

End Class

' The main screen's statistics menu opens the store PG charge statistics
' (frm_0_0대리점관리자용.ManagementMenuNavigation.vb: Frm_07_통계_상점_PG충전내역.ShowDialog()).
<Collection("Screens")>
Public Class StorePgChargeStatisticsTests

    <Fact>
    Public Sub StoreListSumsTheDaysChargesOfTheBranchStoresPerStore()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Dim store As Integer = New Random().Next(100000, 900000)
        Exec("insert into st_store (StoreIdx, StoreName, belongBranchCode) values (@p0, @p1, @p2)", store, "Store " & agency, agency)
        Exec("insert into st_store (StoreIdx, StoreName, belongBranchCode) values (@p0, @p1, @p2)", store + 1, "Other " & agency, "X" & agency)
        Dim now As DateTime = Date.Today.AddHours(10)
        Exec("insert into cu_Charge (cuIdx, StoreIdx, crtDateTime, ChkCharge, Point, CorpCash, HaveMoney) values (@p0, @p1, @p2, 1, 100, 200, 300)", store, store, now)
        Exec("insert into cu_Charge (cuIdx, StoreIdx, crtDateTime, ChkCharge, Point, CorpCash, HaveMoney) values (@p0, @p1, @p2, 1, 1, 2, 3)", store + 1, store, now)
        ' Not a completed charge, another day, another branch's store: all left out.
        Exec("insert into cu_Charge (cuIdx, StoreIdx, crtDateTime, ChkCharge, Point, CorpCash, HaveMoney) values (@p0, @p1, @p2, 0, 5000, 0, 0)", store + 2, store, now)
        Exec("insert into cu_Charge (cuIdx, StoreIdx, crtDateTime, ChkCharge, Point, CorpCash, HaveMoney) values (@p0, @p1, @p2, 1, 7000, 0, 0)", store + 3, store, now.AddDays(-3))
        Exec("insert into cu_Charge (cuIdx, StoreIdx, crtDateTime, ChkCharge, Point, CorpCash, HaveMoney) values (@p0, @p1, @p2, 1, 9000, 0, 0)", store + 4, store + 1, now)
        Try
            Using form As New ZENNENO.Frm_07_통계_상점_PG충전내역
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.False(form.AgencyPanel.Visible)
                form.StoreListButton.PerformClick()
                Dim rows As List(Of String()) = GridText(form.StoreSummaryGrid)
                Assert.Equal(1, rows.Count)
                Assert.Equal("Store " & agency, rows(0)(0))
                Assert.Equal(606, CInt(rows(0)(1)))  ' point + corporate cash + paid
                Assert.Equal(303, CInt(rows(0)(2)))
                Assert.Equal(202, CInt(rows(0)(3)))
                Assert.Equal(101, CInt(rows(0)(4)))
                ' Closing only hides it, so the main screen finds it as it left it.
                form.CloseButton.PerformClick()
                form.Close()
                Assert.False(form.IsDisposed)
            End Using
        Finally
            Exec("delete from cu_Charge where StoreIdx in (@p0, @p1)", store, store + 1)
            Exec("delete from st_store where StoreIdx in (@p0, @p1)", store, store + 1)
        End Try
    End Sub

    ' A half-typed start date is answered with a message, and the cursor comes back.
    <Fact>
    Public Sub AHalfTypedDateIsRefusedWithAMessage()
        AfterLogin()
        AppGlobals.GlobalState.DatabaseName = Unique("AG")
        Using form As New ZENNENO.Frm_07_통계_상점_PG충전내역
            Answering(DialogResult.OK, Sub() form.Show())
            form.StartDateBox.Text = "2026-12"
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.StoreListButton.PerformClick()))
            Assert.Equal(Cursors.Default, form.Cursor)
        End Using
    End Sub

End Class

' The daily extra-expense item statistics (Frm_0_통계_일자별_추가지출항목보기).
<Collection("Screens")>
Public Class ExtraExpenseStatisticsTests

    ' Searching with the branch item statistics entry picked runs the branch item statistics over
    ' the whole period (no day chosen) rather than asking for a center.
    <Fact>
    Public Sub SearchingWithTheBranchItemEntryRunsTheBranchItemStatistics()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        App.DataAccess.ReportBuilder.ItemName = agency
        Try
            Using form As New ZENNENO.Frm_0_통계_일자별_추가지출항목보기
                Answering(DialogResult.OK, Sub() form.Show())
                Dim day As FieldInfo = form.GetType().GetField("선택일자", BindingFlags.Instance Or BindingFlags.NonPublic)
                day.SetValue(form, "03-01")
                form.DeductionTarget.SelectedItem = "지사 항목 통계"
                Answering(DialogResult.OK, Sub() form.Search.PerformClick())
                Assert.DoesNotContain(Shown, Function(t) t.StartsWith("센터명을 선택"))
                Assert.Equal("", CStr(day.GetValue(form)))
            End Using
        Finally
            App.DataAccess.ReportBuilder.ItemName = ""
        End Try
    End Sub

End Class

' The main screen's order grid (menu case 6, frm_0_0대리점관리자용.SlipGridCellActions.vb) hands the store and its company
' through GlobalState.gs_MainOrderNo / gs_MainOrderIndex and opens the store notice screen.
<Collection("Screens")>
Public Class StoreNoticeTests

    <Fact>
    Public Sub OpeningShowsTheStorePhone_SendingQueuesTheNoticeAndCloses()
        AfterLogin()
        Dim company As String = Unique("C")
        AppGlobals.GlobalState.DatabaseName = "AG" & company
        Exec("insert into SALES_SJ (SALES_COMPANY, JUSO2, SALES_LOCATION_LAT, SALES_LOCATION_LNG, SALES_TEL, SALES_TEL2) values (@p0, @p1, '37.5', '127.0', '0311234567', '')", company, "Shop " & company)
        AppGlobals.GlobalState.gs_MainOrderNo = "Shop " & company
        AppGlobals.GlobalState.gs_MainOrderIndex = company
        Try
            Using form As New ZENNENO.frm_상점위치및메세지보내기
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.Equal("Shop " & company, form.ShopNameLabel.Text)
                Assert.StartsWith("031-123-4567", form.PhoneLabel.Text)

                ' An empty notice is refused with a message and nothing is queued.
                Assert.Equal(1, Answering(DialogResult.OK, Sub() form.SendButton.PerformClick()))
                Assert.Equal(0, Rows("select * from SENDBOX where SB_IJOB = @p0", "Shop " & company).Rows.Count)

                form.NoticeTextBox.Text = "Door code 1234"
                form.SendButton.PerformClick()
                Dim queued As DataTable = Rows("select SB_TYPE, SB_LOCATION2, SB_MSG, SB_STATUS, SB_ANSMSG from SENDBOX where SB_IJOB = @p0", "Shop " & company)
                Assert.Equal(1, queued.Rows.Count)
                Assert.Equal({"11", "AG" & company, "Door code 1234", "0", "AG" & company}, queued.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
                Assert.False(form.Visible)
            End Using
        Finally
            Exec("delete from SENDBOX where SB_IJOB = @p0", "Shop " & company)
            Exec("delete from SALES_SJ where SALES_COMPANY = @p0", company)
        End Try
    End Sub

End Class

' The main screen's notice check (frm_0_0대리점관리자용.AgencyListAndUrgentNotice.vb) hands the link and its title on and shows
' FRM_0_Url공지전달.
<Collection("Screens")>
Public Class NoticeLinkTests

    <Fact>
    Public Sub TheWindowShowsTheTitleItIsHandedAndGoesToTheLink()
        Dim page As String = IO.Path.Combine(IO.Path.GetTempPath(), Unique("notice") & ".html")
        IO.File.WriteAllText(page, "<html><body>notice</body></html>")
        AppGlobals.GlobalState.NoticeUrl = New Uri(page).AbsoluteUri
        AppGlobals.GlobalState.NoticeText = "Holiday hours"
        Try
            Using form As New ZENNENO.FRM_0_Url공지전달
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.Equal("Holiday hours", form.R_txt.Text)
                form.Btn_닫기.PerformClick()
                Assert.False(form.Visible)
            End Using
        Finally
            IO.File.Delete(page)
        End Try
    End Sub

End Class

' A new message (frm_1_메세지전송_240924, 3.vb) pops up a tray notice: New TrayBoxForm(0, call id,
' sender, room id).Show(). Its close button marks the notice received and closes it.
<Collection("Screens")>
Public Class TrayNoticeTests

    Private Shared Function Label(form As Form, name As String) As String
        Return form.Controls.Find(name, True)(0).Text
    End Function

    <Fact>
    Public Sub TheCloseButtonMarksTheNoticeReceivedAndClosesThePopup()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Dim id As Long = New Random().Next(1000000, 9000000)
        Exec("insert into 전표북2022 (L, PK_NO, F, FG, 메세지ID, FB전송_결과수신) values (@p0, @p1, '7', '1', 'driver1', '0')", id, agency)
        Exec("insert into 전표북2022 (L, PK_NO, F, FG, 메세지ID, FB전송_결과수신) values (@p0, @p1, '7', '32', 'driver1', '0')", id, agency)
        Try
            Dim popup As New ZENNENO.TrayBoxForm(0, "driver1", "Hello there", id)
            Answering(DialogResult.OK, Sub() popup.Show())
            Assert.Equal("driver1", Label(popup, "lblName"))
            Assert.Equal("Hello there", Label(popup, "lblMsg"))
            Assert.Contains(popup, ZENNENO.TrayBoxForm.openForms)

            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(popup.picX, New Object() {EventArgs.Empty})

            Assert.True(popup.IsDisposed OrElse Not popup.Visible)
            Assert.DoesNotContain(popup, ZENNENO.TrayBoxForm.openForms)
            Dim marks As DataTable = Rows("select FG, FB전송_결과수신 from 전표북2022 where L = @p0 order by FG", id)
            Assert.Equal("4", marks.Rows(0)("FB전송_결과수신").ToString())  ' the notice
            Assert.Equal("0", marks.Rows(1)("FB전송_결과수신").ToString())  ' FG 32 stays
        Finally
            ZENNENO.TrayBoxForm.CloseAll()
            Exec("delete from 전표북2022 where L = @p0", id)
        End Try
    End Sub

    ' Each popup, once shown, opens a border notice (TrayBoxFormBottom) that pushes the open ones up too.
    <Fact>
    Public Sub ANewPopupPushesTheOlderOnesUp_ClosingItLetsThemDown()
        Dim first As New ZENNENO.TrayBoxForm(0, "a", "one", 1)
        Dim second As New ZENNENO.TrayBoxForm(0, "b", "two", 2)
        Try
            first.Show()
            Pump(200)
            Dim top As Integer = first.Top
            Dim before As Integer = ZENNENO.TrayBoxForm.openForms.Count
            second.Show()
            Pump(200)
            Dim newer As List(Of Form) = ZENNENO.TrayBoxForm.openForms.Skip(before).ToList()
            Assert.Contains(second, newer)
            Assert.Equal(top - newer.Sum(Function(f) f.Height + 5), first.Top)
            Dim raised As Integer = first.Top
            ZENNENO.TrayBoxForm._CloseSameTag("b")
            Assert.DoesNotContain(second, ZENNENO.TrayBoxForm.openForms)
            Assert.Equal(raised + second.Height + 5, first.Top)
        Finally
            ZENNENO.TrayBoxForm.CloseAll()
        End Try
    End Sub

End Class

' Each tray popup, once shown, opens a border notice (TrayBoxFormBottom) at the bottom right; given a
' lifetime, it closes itself when that ends and leaves the list of open notices.
<Collection("Screens")>
Public Class TrayBorderNoticeTests

    <Fact>
    Public Sub ABorderNoticeWithALifetimeClosesItself()
        Dim border As New ZENNENO.TrayBoxFormBottom(100, "border")
        Try
            border.Show()
            Assert.Contains(border, ZENNENO.TrayBoxForm.openForms)
            Assert.Equal(Screen.PrimaryScreen.WorkingArea.Height - border.Height - 5, border.Top)
            Pump(600)
            Assert.DoesNotContain(border, ZENNENO.TrayBoxForm.openForms)
            Assert.False(border.Visible)
        Finally
            ZENNENO.TrayBoxForm.CloseAll()
            border.Dispose()
        End Try
    End Sub

End Class

' The main screen's settings menu opens the virtual-account charging screen when virtual accounts
' are in use (RetryCount 1): WindowWidth 1 for drivers, 2 for the agency's stores
' (frm_0_0대리점관리자용.ManagementMenuNavigation.vb, OnMenuItemSelected).
<Collection("Screens")>
Public Class VirtualAccountChargingTests

    Private Shared Function Open(windowWidth As Integer, agency As String) As ZENNENO.Frm_가상계좌_상점기사충전하기
        AfterLogin()
        AppGlobals.GlobalState.DatabaseName = agency
        AppSettings.Defaults.RetryCount = 1
        AppSettings.Defaults.WindowWidth = windowWidth
        AppGlobals.GlobalState.대리점_상점_유저 = True
        Dim form As New ZENNENO.Frm_가상계좌_상점기사충전하기
        Answering(DialogResult.OK, Sub() form.Show())
        ' Its list of vehicles or agents (Agent, AgentUser, carmaster) is read.
        Assert.DoesNotContain("자료를 읽을수 없습니다.", Shown)
        Return form
    End Function

    ' The first column of the list of vehicles or agents (the summary grid).
    Private Shared Function Listed(form As ZENNENO.Frm_가상계좌_상점기사충전하기) As String()
        Return GridText(form.GetSummaryGrid()).Select(Function(row) row(0)).ToArray()
    End Function

    <Fact>
    Public Sub OpeningShowsTheAgencysChargedBalanceInTenThousands()
        Dim agency As String = Unique("AG")
        Exec("insert into NetWork_Dacom (Sangho, CardType, onenumber) values (@p0, '출력물3', '3')", agency)
        Exec("insert into Agent (CompCode, UserNo, AgentName) values (@p0, '1', 'agent')", agency)
        Exec("insert into carmaster (CompCode, Name, Area, CarType) values (@p0, 'Car1', 'North', 'Van')", agency)
        Try
            Using form As ZENNENO.Frm_가상계좌_상점기사충전하기 = Open(1, agency)
                Assert.Equal("30,000", form.GetBalanceLabel().Text)
                Assert.Equal("", form.GetAmountInput().Text)
                Assert.Equal({"Car1(North Van)"}, Listed(form))
            End Using
        Finally
            Exec("delete from NetWork_Dacom where Sangho = @p0", agency)
            Exec("delete from Agent where CompCode = @p0", agency)
            Exec("delete from carmaster where CompCode = @p0", agency)
        End Try
    End Sub

    ' With several agents chosen (G_멀티), the list of vehicles is still read, limited to them.
    <Fact>
    Public Sub WithSeveralAgentsChosenTheVehiclesAreStillListed()
        Dim agency As String = Unique("AG")
        Exec("insert into Agent (CompCode, UserNo, Agent, AgentName) values (@p0, '1', 'A1', 'agent')", agency)
        Exec("insert into carmaster (CompCode, Name, Area, CarType) values (@p0, 'Car1', 'North', 'Van')", agency)
        AppGlobals.GlobalState.G_멀티 = True
        AppGlobals.GlobalState.G_AgentCodes = "'A1'"
        Try
            Using form As ZENNENO.Frm_가상계좌_상점기사충전하기 = Open(1, agency)
                Assert.Equal({"Car1(North Van)"}, Listed(form))
            End Using
        Finally
            AppGlobals.GlobalState.G_멀티 = False
            AppGlobals.GlobalState.G_AgentCodes = ""
            Exec("delete from Agent where CompCode = @p0", agency)
            Exec("delete from carmaster where CompCode = @p0", agency)
        End Try
    End Sub

    ' Each refusal is one message and leaves before the password dialog and the charge.
    <Fact>
    Public Sub TheAmountChecksRefuseZeroOverTheLimitAndNegativeAmounts()
        Using form As ZENNENO.Frm_가상계좌_상점기사충전하기 = Open(1, Unique("AG"))
            ' With no charge limit read, any positive amount is over it.
            For Each check As String() In {New String() {"", "금액을 입력해"}, New String() {"0", "금액을 입력해"},
                                            New String() {"50000", "충전 합계 금액이"}, New String() {"-5000", "입력액 금액이 0 보다 작습니다"}}
                form.GetAmountInput().Text = check(0)
                Assert.Equal(1, Answering(DialogResult.OK, Sub() form.btnsendMoneyVol_Ed.PerformClick()))
                Assert.StartsWith(check(1), Shown(0))
                Assert.True(form.GetRefreshTimer().Enabled) ' the balance refresh goes on
            Next
        End Using
    End Sub

    ' Charging the agency's stores (WindowWidth 2) is refused for an ordinary agency.
    <Fact>
    Public Sub AnOrdinaryAgencyMayNotChargeFromTheStoreWindow()
        Dim agency As String = Unique("AG")
        Exec("insert into AgentUser (CompCode, UserNo) values (@p0, '7')", agency)
        Exec("insert into Agent (CompCode, UserNo, AgentName) values (@p0, '7', 'Store7')", agency)
        Try
            Using form As ZENNENO.Frm_가상계좌_상점기사충전하기 = Open(2, agency)
                Assert.Equal({"Store7"}, Listed(form))
                form.GetAmountInput().Text = "10000"
                Assert.Equal(1, Answering(DialogResult.OK, Sub() form.btnsendMoneyVol_Ed.PerformClick()))
                Assert.StartsWith("권한이 없습니다", Shown(0))
            End Using
        Finally
            Exec("delete from AgentUser where CompCode = @p0", agency)
            Exec("delete from Agent where CompCode = @p0", agency)
        End Try
    End Sub

    ' The agency/store/driver charging screen (Frm_01_가상계좌_대리점_상점_기사충전하기) opened for a
    ' distributor: it finds itself in Tb_Company_Info (총판, with its code) and lists its agencies.
    <Fact>
    Public Sub TheDistributorScreenListsTheDistributorsAgencies()
        AfterLogin()
        Dim distributor As String = Unique("DS")
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = distributor
        AppSettings.Defaults.WindowWidth = 2
        Exec("insert into Tb_Company_Info (S_회사명, S_회사_대리점, 대리점부호) values (@p0, '총판', @p1)", distributor, "C" & distributor)
        Exec("insert into Tb_owner_info (S_대리점명, S_총판명) values (@p0, @p1)", agency, distributor)
        Try
            Using form As New ZENNENO.Frm_01_가상계좌_대리점_상점_기사충전하기
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.DoesNotContain("총판 정보전달 오류입니다.", Shown)
                Assert.Equal({agency}, GridText(form.GetShopGrid()).Select(Function(row) row(0)).ToArray())
            End Using
        Finally
            Exec("delete from Tb_owner_info where S_대리점명 = @p0", agency)
            Exec("delete from Tb_Company_Info where S_회사명 = @p0", distributor)
        End Try
    End Sub

    ' Each agency search narrows only its own grid: the driver tab's search by the typed agency name,
    ' the agency list's by the typed start of the name, which leaves the history grid's own copy of
    ' the agencies whole.
    <Fact>
    Public Sub TheAgencySearchesNarrowOnlyTheirOwnGrids()
        AfterLogin()
        Dim distributor As String = Unique("DS")
        Dim first As String = Unique("AG")
        Dim second As String = Unique("BG")
        AppGlobals.GlobalState.DatabaseName = distributor
        AppSettings.Defaults.WindowWidth = 2
        Exec("insert into Tb_Company_Info (S_회사명, S_회사_대리점, 대리점부호) values (@p0, '총판', @p1)", distributor, "C" & distributor)
        Exec("insert into Tb_owner_info (S_대리점명, S_총판명) values (@p0, @p2), (@p1, @p2)", first, second, distributor)
        Try
            Using form As New ZENNENO.Frm_01_가상계좌_대리점_상점_기사충전하기
                Answering(DialogResult.OK, Sub() form.Show())
                form.GetDriverAgencySearchTextBox().Text = first
                form.기사_대리점_검색내역_옮기기()
                Assert.Equal({first}, GridText(form.GetDriverGrid()).Select(Function(row) row(0)).ToArray())
                form.GetStoreAgencySearchTextBox().Text = second.Substring(0, 4)
                form.상점_대리점_검색내역_옮기기()
                Assert.Equal({second}, GridText(form.GetShopGrid()).Select(Function(row) row(0)).ToArray())
                Assert.Equal(2, GridText(form.HistoryGrid).Count)
            End Using
        Finally
            Exec("delete from Tb_owner_info where S_대리점명 in (@p0, @p1)", first, second)
            Exec("delete from Tb_Company_Info where S_회사명 = @p0", distributor)
        End Try
    End Sub

End Class

' The main screen's statistics menu opens the moving-settlement history
' (frm_0_0대리점관리자용.ManagementMenuNavigation.vb: Frm_06_이동정산_입출내역.ShowDialog()).
<Collection("Screens")>
Public Class MovingSettlementTests

    <Fact>
    Public Sub RefreshListsTheAgencysUnsettledWithdrawalsOldestFirst()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        AppSettings.Defaults.RetryCount = 0
        Dim insert As String = "insert into vw_출금내역 (RECNO, 방향, 출금종류, 출금자, 상점명, 상점ID, 비고, 전송여부, 정산금액, 출금수정금액, 출금예정금액, 출금금액, 출금등록일자) " &
                               "values (@p0, '출', 'SP', @p1, @p2, @p3, @p4, 1, 1, @p5, 5000, 5000, @p6)"
        Exec(insert, "2", agency, "Shop B", "S2", "3", 4000, Date.Today.AddHours(12))
        Exec(insert, "1", agency, "Shop A", "S1", "2", 3000, Date.Today.AddHours(9))
        Exec(insert, "3", agency, "Shop C", "S3", "1", 0, Date.Today)               ' nothing modified
        Exec(insert, "4", "X" & agency, "Shop D", "S4", "1", 2000, Date.Today)     ' another agency
        Try
            Using form As New ZENNENO.Frm_06_이동정산_입출내역
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.False(form.BranchDealerPanel.Visible)
                Answering(DialogResult.OK, Sub() form.SearchButton.PerformClick())
                Dim grid As DataGridView = form.UnsettledGrid
                Assert.Equal(2, grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                Assert.Equal("Shop A[S1]", grid.Rows(0).Cells("사업장명[사업장ID]").Value.ToString().Trim())
                Assert.Equal(2, CInt(grid.Rows(0).Cells("미차감횟수").Value))
                Assert.Equal("Shop B[S2]", grid.Rows(1).Cells("사업장명[사업장ID]").Value.ToString().Trim())
                Assert.Equal("#,##0", grid.Columns("출금수정금액").DefaultCellStyle.Format)
            End Using
        Finally
            Exec("delete from vw_출금내역 where 출금자 in (@p0, @p1)", agency, "X" & agency)
        End Try
    End Sub

    ' The restore menu of a right-clicked row asks about the changed amount it would submit.
    <Fact>
    Public Sub TheRestoreMenuAsksAboutTheRowsChangedAmount()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        AppSettings.Defaults.RetryCount = 0
        Exec("insert into vw_출금내역 (RECNO, 방향, 출금종류, 출금자, 상점명, 상점ID, 비고, 전송여부, 정산금액, 출금수정금액, 출금예정금액, 출금금액, 출금등록일자) " &
             "values ('1', '출', 'SP', @p0, 'Shop A', 'S1', '2', 1, 1, 3000, 5000, 5000, @p1)", agency, Date.Today)
        Try
            Using form As New ZENNENO.Frm_06_이동정산_입출내역
                Answering(DialogResult.OK, Sub() form.Show())
                Answering(DialogResult.OK, Sub() form.SearchButton.PerformClick())
                MouseDownOnCell(form.UnsettledGrid, 0, 0, MouseButtons.Right)
                Assert.Equal(1, Answering(DialogResult.No, Sub() form.DepositMenuItem.PerformClick()))
                Assert.EndsWith("SP - 3,000 금액으로 복원하시겠습니까?", Shown(0))
            End Using
        Finally
            Exec("delete from vw_출금내역 where 출금자 = @p0", agency)
        End Try
    End Sub

End Class

' The main screen's statistics menu opens the store deposit/withdrawal history
' (frm_0_0대리점관리자용.ManagementMenuNavigation.vb: Frm_00_통계_상점입출상세내역.ShowDialog()).
<Collection("Screens")>
Public Class StoreHistoryStatisticsTests

    ' The reading waits for the delivery server's "req" answer (tDelivery_touch), then lists the
    ' agency's slips of the period, ready ones first.
    <Fact>
    Public Sub ViewListsTheAgencysSlipsOfTheDayReadyFirst()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        AppSettings.Defaults.RetryCount = 1
        Exec("delete from tDelivery_touch where kind = 'req'")
        Exec("insert into tDelivery_touch (D_CODE, kind) values ('req', 'req')")
        Dim insert As String = "insert into tIDC_전표 (준비상태, Tdate, D_CODE, D_대리점명, DATA5, DATA2, DATA7, 입고전표, 거래처명, 총구매금액, KEYS, 출고전표) " &
                               "values (@p0, @p1, @p2, @p3, '0311234567', @p4, 'Seoul', @p5, 'Client', '12000', 'K', '')"
        Dim day As DateTime = Date.Today
        Exec(insert, "0", day, "D1", agency, "Shop One", "1001")
        Exec(insert, "1", day, "D2", agency, "Shop Two", "1002")
        Exec(insert, "1", day.AddDays(-2), "D3", agency, "Old Shop", "1003")
        Exec(insert, "1", day, "D4", "X" & agency, "Other Shop", "1004")
        Try
            Using form As New ZENNENO.Frm_00_통계_상점입출상세내역
                Answering(DialogResult.OK, Sub() form.Show())
                Dim started As DateTime = DateTime.Now
                Answering(DialogResult.OK, Sub() form.btn충전내역보기.PerformClick())
                Assert.True(DateTime.Now - started < TimeSpan.FromSeconds(5))
                Dim rows As List(Of String()) = GridText(form.dbg상점충전내역)
                Assert.Equal({"D2", "D1"}, rows.Select(Function(r) r(2)).ToArray())
                Assert.Equal("Shop Two", form.dbg상점충전내역.Rows(0).Cells("업소명").Value.ToString())
            End Using
        Finally
            Exec("delete from tIDC_전표 where D_대리점명 in (@p0, @p1)", agency, "X" & agency)
            Exec("delete from tDelivery_touch where kind = 'req'")
            AppSettings.Defaults.RetryCount = 0
        End Try
    End Sub

End Class

' The store receipt history (Frm_0_통계_1_상점접수내역보기) lists the day's recent delivery orders as
' it opens; seen from the office, it leaves the drivers out.
<Collection("Screens")>
Public Class StoreReceiptHistoryTests

    <Fact>
    Public Sub OpeningListsTheDaysOrders()
        AfterLogin()
        AppGlobals.GlobalState.DatabaseName = Unique("AG")
        AppGlobals.GlobalState.B_사무실에서보기 = True
        Dim order As String = Unique("O")
        Exec("insert into view_최근배달주문 (주문번호, 주문일시) values (@p0, @p1)", order, Date.Today.ToString("yyyy-MM-dd") & " 10:00:00")
        Try
            Using form As New ZENNENO.Frm_0_통계_1_상점접수내역보기
                Answering(DialogResult.OK, Sub() form.Show())
                Dim until As DateTime = DateTime.Now.AddSeconds(5)
                Do While form.DataWorker.IsBusy AndAlso DateTime.Now < until
                    Pump(50)
                Loop
                Pump(100)
                Assert.Contains(GridText(form.StoreOrderSourceGrid), Function(r) r(0) = order)
            End Using
        Finally
            AppGlobals.GlobalState.B_사무실에서보기 = False
            Exec("delete from view_최근배달주문 where 주문번호 = @p0", order)
        End Try
    End Sub

End Class

' The main screen opens the store banner notices (main.vb: My.Forms.
' frm_0_설정_E_상점_배너광고만들기_20240811.ShowDialog()).
<Collection("Screens")>
Public Class StoreBannerTests

    Private Shared Function Open(agency As String) As ZENNENO.frm_0_설정_E_상점_배너광고만들기_20240811
        AfterLogin()
        AppGlobals.GlobalState.DatabaseName = agency
        AppGlobals.GlobalState.CurrentUser = "tester"
        Dim form As New ZENNENO.frm_0_설정_E_상점_배너광고만들기_20240811
        Answering(DialogResult.OK, Sub() form.Show())
        Return form
    End Function

    ' Saving a new notice writes one banner row for each checked store of the agency, for the
    ' period and text on the screen, and unchecks the store.
    <Fact>
    Public Sub SavingANewNoticeWritesABannerForEachCheckedStore()
        Dim agency As String = Unique("AG")
        Exec("insert into A_상점 (A_번호, s_상점명, s_대리점, s_상점그룹) values (@p0, 'Alpha Pizza', @p1, 'G1')", 91, agency)
        Exec("insert into A_상점 (A_번호, s_상점명, s_대리점, s_상점그룹) values (@p0, 'Beta Chicken', @p1, 'G1')", 92, agency)
        Try
            Using form As ZENNENO.frm_0_설정_E_상점_배너광고만들기_20240811 = Open(agency)
                Dim grid As DataGridView = form.DBG_대리점소속_상점
                Assert.Equal(2, grid.RowCount)
                Dim beta As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) "Beta Chicken".Equals(c.Value)))
                beta.Cells(0).Value = True
                form.RTxt_공지내용.Text = "Free delivery today"
                Answering(DialogResult.OK, Sub() form.Btn_저장하기.PerformClick())

                Dim banners As DataTable = Rows("select s_상점명, s_대리점명, a_시작일자, a_종료일자, s_공지_내용, b_시간, b_작업 from A_상점 where s_대리점명 = @p0", agency)
                Assert.Equal(1, banners.Rows.Count)
                Dim today As String = Date.Today.ToString("yyyy-MM-dd")
                Assert.Equal({"Beta Chicken", agency, today, today, "Free delivery today", "tester", "등록"}, banners.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
                Assert.False(CBool(beta.Cells(0).Value))
            End Using
        Finally
            Exec("delete from A_상점 where s_대리점 = @p0 or s_대리점명 = @p0", agency)
        End Try
    End Sub

    ' Saving with no store checked asks for one and writes nothing.
    <Fact>
    Public Sub SavingWithNoStoreCheckedWritesNothing()
        Dim agency As String = Unique("AG")
        Exec("insert into A_상점 (A_번호, s_상점명, s_대리점) values (@p0, 'Alpha Pizza', @p1)", 93, agency)
        Try
            Using form As ZENNENO.frm_0_설정_E_상점_배너광고만들기_20240811 = Open(agency)
                form.RTxt_공지내용.Text = "Nobody"
                Assert.Equal(1, Answering(DialogResult.OK, Sub() form.Btn_저장하기.PerformClick()) - CountListErrors())
                Assert.Equal(0, Rows("select * from A_상점 where s_대리점명 = @p0", agency).Rows.Count)
            End Using
        Finally
            Exec("delete from A_상점 where s_대리점 = @p0 or s_대리점명 = @p0", agency)
        End Try
    End Sub

    Private Shared Function CountListErrors() As Integer
        Return Shown.Where(Function(t) t.Contains("SQL 구문 오류")).Count()
    End Function

    ' Opening lists the agency's banners still running (ending after today), newest first.
    <Fact>
    Public Sub OpeningListsTheAgencysRunningBanners()
        Dim agency As String = Unique("AG")
        Dim later As String = Date.Today.AddDays(5).ToString("yyyy-MM-dd")
        Exec("insert into A_상점 (s_조, s_상점명, a_시작일자, a_종료일자, s_공지_내용) values (@p0, 'Alpha Pizza', '2020-01-01', @p1, 'Running')", agency, later)
        Exec("insert into A_상점 (s_조, s_상점명, a_시작일자, a_종료일자, s_공지_내용) values (@p0, 'Alpha Pizza', '2020-01-01', '2020-02-01', 'Ended')", agency)
        Try
            AfterLogin()
            AppGlobals.GlobalState.DatabaseName = agency
            Using form As New ZENNENO.frm_0_설정_E_상점_배너광고만들기_20240811
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.DoesNotContain(Shown, Function(t) t.Contains("SQL 구문 오류"))
                Assert.Equal({"Running"}, form.DBG_배너공지.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("s_공지_내용").Value.ToString()).ToArray())
            End Using
        Finally
            Exec("delete from A_상점 where s_조 = @p0", agency)
        End Try
    End Sub

    ' Editing a clicked notice and saving changes that notice's row (its A_번호), not a store
    ' whose id reads the same as the notice's number.
    <Fact>
    Public Sub SavingAnEditedNoticeChangesThatNoticesRow()
        Dim agency As String = Unique("AG")
        Dim number As Integer = New Random().Next(100000, 999999)
        Dim later As String = Date.Today.AddDays(5).ToString("yyyy-MM-dd")
        Exec("insert into A_상점 (A_번호, s_조, s_상점명, a_시작일자, a_종료일자) values (@p0, @p1, 'Alpha Pizza', '2020-01-01', @p2)", number, agency, later)
        Exec("insert into A_상점 (s_상점아이디, a_상점아이디, s_대리점, s_상점명) values (@p0, @p0, @p1, 'Beta Chicken')", CStr(number), agency)
        Try
            Using form As ZENNENO.frm_0_설정_E_상점_배너광고만들기_20240811 = Open(agency)
                ' The row as the click reads it.
                Dim clicked As New DataTable
                For Each name As String In {"배너표시순서", "a_시작일자", "a_종료일자", "s_현재상점", "s_대리점", "A_번호", "a_상점상태"}
                    clicked.Columns.Add(name)
                Next
                clicked.Rows.Add("Old text", "2020-01-01", later, "Alpha Pizza", agency, number, 1)
                form.DBG_배너공지.DataSource = clicked
                MouseUpOnCell(form.DBG_배너공지, 0, 0)
                form.RTxt_공지내용.Text = "New text"
                Answering(DialogResult.OK, Sub() form.Btn_저장하기.PerformClick())

                Assert.Equal("변경", Rows("select b_작업 from A_상점 where A_번호 = @p0", number).Rows(0)(0).ToString())
                Assert.Equal("", Rows("select b_작업 from A_상점 where a_상점아이디 = @p0", CStr(number)).Rows(0)(0).ToString())
            End Using
        Finally
            Exec("delete from A_상점 where s_조 = @p0 or s_대리점 = @p0", agency)
        End Try
    End Sub

    ' Opening lists the groups of the agency's stores, each once, with a blank entry last.
    <Fact>
    Public Sub OpeningListsTheGroupsOfTheAgencysStores()
        Dim agency As String = Unique("AG")
        Exec("insert into A_상점 (s_상점명, s_대리점, s_상점그룹) values ('Alpha Pizza', @p0, 'G1')", agency)
        Exec("insert into A_상점 (s_상점명, s_대리점, s_상점그룹) values ('Beta Chicken', @p0, 'G1')", agency)
        Exec("insert into A_상점 (s_상점명, s_대리점, s_상점그룹) values ('Other Shop', @p0, 'G9')", "X" & agency)
        Try
            Using form As ZENNENO.frm_0_설정_E_상점_배너광고만들기_20240811 = Open(agency)
                Assert.Equal({"G1", ""}, form.TXT_상점그룹.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray())
            End Using
        Finally
            Exec("delete from A_상점 where s_대리점 in (@p0, @p1)", agency, "X" & agency)
        End Try
    End Sub

End Class

' The main screen's settings open the branch's driver refusals (frm_0_0대리점관리자용.MenuButtonAndSlipActions.vb:
' frm_E_기사거부_지사에서_등록_2019.ShowDialog()).
<Collection("Screens")>
Public Class DriverRefusalTests

    <Fact>
    Public Sub AddingARefusalRecordsTheSelectedDriverAgainstTheSelectedStore()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into lorneren_기사명단 (기사_Key, 기사_성명, 기사_소속대리점) values ('k1', 'Driver Kim', @p0)", agency)
        Exec("insert into lorneren_기사명단 (기사_Key, 기사_성명, 기사_소속대리점) values ('k2', 'Driver Lee', @p0)", agency)
        Exec("insert into STORE (AD_NAME, AD_LICENSE) values ('Alpha Pizza', @p0)", agency)
        Try
            Using form As New ZENNENO.frm_E_기사거부_지사에서_등록_2019
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.Equal({"Driver Kim", "Driver Lee"}, GridText(form.DriverListGrid).Select(Function(r) r(0)).ToArray())
                Assert.Equal({"Alpha Pizza"}, GridText(form.ShopListGrid).Select(Function(r) r(0)).ToArray())

                form.DriverListGrid.Rows(1).Selected = True
                form.ShopListGrid.Rows(0).Selected = True
                Answering(DialogResult.OK, Sub() form.AddRejectMenuItem.PerformClick())
                Assert.Contains(Shown, Function(t) t.StartsWith("거부추가콜 DB 입력 완료"))

                Dim refusals As DataTable = Rows("select 기사거부_상점소속, 기사거부_상점명, 거부기사_성명, 기사거부_기사소속, 관리코드 from lorneren_기사거부처리 where 기사거부_기사소속 = @p0", agency)
                Assert.Equal(1, refusals.Rows.Count)
                Assert.Equal({agency, "Alpha Pizza", "Driver Lee", agency, "대리점"}, refusals.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
                ' The driver list is read again with the count of refusals set for each driver.
                Assert.Equal({"0", "1"}, GridText(form.DriverListGrid).Select(Function(r) r(1)).ToArray())

                ' Adding the same refusal again replaces it rather than doubling it.
                form.DriverListGrid.Rows(1).Selected = True
                form.ShopListGrid.Rows(0).Selected = True
                Answering(DialogResult.OK, Sub() form.AddRejectMenuItem.PerformClick())
                Assert.Equal(1, Rows("select * from lorneren_기사거부처리 where 기사거부_기사소속 = @p0", agency).Rows.Count)
            End Using
        Finally
            Exec("delete from lorneren_기사거부처리 where 기사거부_기사소속 = @p0 or 기사거부_상점소속 = @p0", agency)
            Exec("delete from lorneren_기사명단 where 기사_소속대리점 = @p0", agency)
            Exec("delete from STORE where AD_LICENSE = @p0", agency)
        End Try
    End Sub

    ' A refusal of a store of another agency is deleted from the agency's list like any other.
    <Fact>
    Public Sub DeletingARefusalOfAnotherAgencysStoreRemovesIt()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into lorneren_기사거부처리 (기사거부_상점소속, 기사거부_상점명, 거부기사_성명, 기사거부_기사소속, 관리코드) values (@p0, 'Alpha Pizza', 'Driver Kim', @p1, '대리점')", "S" & agency, agency)
        Try
            Using form As New ZENNENO.frm_E_기사거부_지사에서_등록_2019
                Answering(DialogResult.OK, Sub() form.Show())
                form.ShowAgencySettingsButton.PerformClick()
                Assert.Equal(1, form.RejectedShopGrid.RowCount)
                form.RejectedShopGrid.Rows(0).Selected = True
                Answering(DialogResult.OK, Sub() form.DeleteRejectMenuItem.PerformClick())
                Assert.Equal(0, Rows("select * from lorneren_기사거부처리 where 기사거부_기사소속 = @p0", agency).Rows.Count)
            End Using
        Finally
            Exec("delete from lorneren_기사거부처리 where 기사거부_기사소속 = @p0 or 기사거부_상점소속 = @p0", agency)
        End Try
    End Sub

    <Fact>
    Public Sub AddingWithNoDriverSelectedAsksForOneAndWritesNothing()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into lorneren_기사명단 (기사_Key, 기사_성명, 기사_소속대리점) values ('k1', 'Driver Kim', @p0)", agency)
        Exec("insert into STORE (AD_NAME, AD_LICENSE) values ('Alpha Pizza', @p0)", agency)
        Try
            Using form As New ZENNENO.frm_E_기사거부_지사에서_등록_2019
                Answering(DialogResult.OK, Sub() form.Show())
                form.DriverListGrid.ClearSelection()
                form.ShopListGrid.Rows(0).Selected = True
                Assert.Equal(1, Answering(DialogResult.OK, Sub() form.AddRejectMenuItem.PerformClick()))
                Assert.StartsWith("선택한 기사가 없습니다", Shown(0))
                Assert.Equal(0, Rows("select * from lorneren_기사거부처리 where 기사거부_기사소속 = @p0", agency).Rows.Count)
            End Using
        Finally
            Exec("delete from lorneren_기사명단 where 기사_소속대리점 = @p0", agency)
            Exec("delete from STORE where AD_LICENSE = @p0", agency)
        End Try
    End Sub

End Class

' The main screen's menu opens the agency position form (frm_0_0대리점관리자용.ManagementMenuNavigation.vb:
' Frm_1_5_1_대리점별좌표옵션.ShowDialog(), the alias of frm_0_설정_대리점위치지정).
<Collection("Screens")>
Public Class AgencyPositionTests

    <Fact>
    Public Sub TheFormShowsTheAgencysPosition_SavingKeepsIt_CancellingLeavesItAlone()
        Dim latitude As String = "0003553800000000000000000"
        Dim longitude As String = "0012931100000000000000000"
        AppGlobals.GlobalState.AgencyProvince = latitude
        AppGlobals.GlobalState.AgencyDistrict = longitude

        Dim form As ZENNENO.frm_0_설정_대리점위치지정 = DefaultInstance(Of ZENNENO.frm_0_설정_대리점위치지정)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Equal(latitude, form.LAB_위도.Text)
            Assert.Equal(longitude, form.LAB_경도.Text)
            Assert.Equal(1, Answering(DialogResult.Yes, Sub() form.btnSavePosition.PerformClick()))
            Assert.True(AppGlobals.GlobalState.gF_대리점위치지정)
            Assert.Equal(latitude, AppGlobals.GlobalState.AgencyProvince)
        Finally
            form.Dispose()
        End Try

        form = DefaultInstance(Of ZENNENO.frm_0_설정_대리점위치지정)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            ' Answering No to the save question is a cancel too.
            Assert.Equal(2, Answering(DialogResult.No, Sub() form.btnSavePosition.PerformClick()))
            Assert.False(AppGlobals.GlobalState.gF_대리점위치지정)
            form.btnCancel.PerformClick()
            Assert.False(AppGlobals.GlobalState.gF_대리점위치지정)
            Assert.Equal(latitude, AppGlobals.GlobalState.AgencyProvince)
            Assert.Equal(longitude, AppGlobals.GlobalState.AgencyDistrict)
        Finally
            form.Dispose()
        End Try
    End Sub

    ' Positions are kept as 25 characters: five of degrees, twenty of the fraction.
    <Fact>
    Public Sub PositionsAreStoredAsFivePlusTwentyDigitsAndReadBack()
        Using form As New ZENNENO.frm_0_설정_대리점위치지정
            Assert.Equal("0003553800000000000000000", form.MAPCoordinate520("35°538"))
            Assert.Equal("35°538", form.MAPNormalizeCoordinates(form.MAPCoordinate520("35°538")))
            Assert.Equal("129.311", form.MAPCoordinate520("129.311"))      ' no degree sign: as given
            Assert.Equal("", form.MAPCoordinate520(""))
            Assert.Equal("0°0", form.MAPNormalizeCoordinates("0000000000000000000000000"))
            Assert.Equal("12345", form.MAPNormalizeCoordinates("12345"))   ' not 25 long: as given
        End Using
    End Sub

End Class

' The main screen opens the message screen (frm_0_0대리점관리자용.DelaySettingsAndNotices.vb: frm_1_메세지전송_240924.ShowDialog()).
<Collection("Screens")>
Public Class MessageScreenTests

    ' Opening reads the stores that wrote to the agency's inbox, newest first, into the store list;
    ' a reread that finds none empties the list (no store of the earlier read stays selectable).
    <Fact>
    Public Sub OpeningListsTheStoresThatWroteToTheAgencyNewestFirst_AndARereadFindingNoneEmptiesIt()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into Tbl_Client_Message_Inbox (PCCode, Name, Date) values (@p0, 'Alpha Pizza', @p1)", "PC-" & agency, Date.Today.AddHours(9))
        Exec("insert into Tbl_Client_Message_Inbox (PCCode, Name, Date) values (@p0, 'Beta Chicken', @p1)", "PC-" & agency, Date.Today.AddHours(11))
        Exec("insert into Tbl_Client_Message_Inbox (PCCode, Name, Date) values (@p0, 'Beta Chicken', @p1)", "PC-" & agency, Date.Today.AddHours(11))
        Exec("insert into Tbl_Client_Message_Inbox (PCCode, Name, Date) values (@p0, '', @p1)", "PC-" & agency, Date.Today.AddHours(12))
        Exec("insert into Tbl_Client_Message_Inbox (PCCode, Name, Date) values (@p0, 'Gamma', @p1)", "PC-OTHER", Date.Today.AddHours(12))
        Dim form As ZENNENO.frm_1_메세지전송_240924 = DefaultInstance(Of ZENNENO.frm_1_메세지전송_240924)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Dim names As String() = form.ContactGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
            Assert.Equal({"Beta Chicken", "Alpha Pizza"}, names)
            Exec("delete from Tbl_Client_Message_Inbox where PCCode = @p0", "PC-" & agency)
            Answering(DialogResult.OK, Sub() form.ReloadButton.PerformClick())
            Assert.Equal(0, form.ContactGrid.RowCount)
        Finally
            form.Dispose()
            Exec("delete from Tbl_Client_Message_Inbox where PCCode in (@p0, 'PC-OTHER')", "PC-" & agency)
        End Try
    End Sub

    ' The store tab's select-all button ticks every listed store (check and kept-selection columns)
    ' and the next press unticks them.
    <Fact>
    Public Sub TheStoreListsSelectAllButtonTicksEveryStoreAndThenUnticksThem()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into Tbl_Client_Message_Inbox (PCCode, Name, Date) values (@p0, 'Alpha Pizza', @p1)", "PC-" & agency, Date.Today.AddHours(9))
        Exec("insert into Tbl_Client_Message_Inbox (PCCode, Name, Date) values (@p0, 'Beta Chicken', @p1)", "PC-" & agency, Date.Today.AddHours(11))
        Dim form As ZENNENO.frm_1_메세지전송_240924 = DefaultInstance(Of ZENNENO.frm_1_메세지전송_240924)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Dim ticks = Function(column As String) form.ContactGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CBool(r.Cells(column).Value)).ToArray()
            Assert.Equal(2, form.ContactGrid.RowCount)
            form.SaveButton.PerformClick()
            Assert.Equal({True, True}, ticks("수신"))
            Assert.Equal({True, True}, ticks("F06"))
            form.SaveButton.PerformClick()
            Assert.Equal({False, False}, ticks("수신"))
        Finally
            form.Dispose()
            Exec("delete from Tbl_Client_Message_Inbox where PCCode = @p0", "PC-" & agency)
        End Try
    End Sub

    ' A press on the check column of the office list ticks the office pressed, not the current row.
    <Fact>
    Public Sub PressingTheOfficeListsCheckColumn_TicksThePressedRow()
        AfterLogin()
        AppGlobals.GlobalState.DatabaseName = Unique("AG")
        Dim form As ZENNENO.frm_1_메세지전송_240924 = DefaultInstance(Of ZENNENO.frm_1_메세지전송_240924)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            form.AttachmentGrid.RowCount = 2
            form.AttachmentGrid.CurrentCell = form.AttachmentGrid.Rows(0).Cells(0)
            Dim press As New DataGridViewCellMouseEventArgs(0, 1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            GetType(DataGridView).GetMethod("OnCellMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.AttachmentGrid, New Object() {press})
            Assert.True(CBool(form.AttachmentGrid.Rows(1).Cells(0).Value))
            Assert.False(CBool(form.AttachmentGrid.Rows(0).Cells(0).Value))
        Finally
            form.Dispose()
        End Try
    End Sub

End Class

' The main and store screens open the store charging when virtual accounts are not in use
' (frm_0_0대리점관리자용.AgencyChargeAndDeduction.vb: Frm_상점충전하기.ShowDialog()).
<Collection("Screens")>
Public Class StoreChargingTests

    <Fact>
    Public Sub TheAgencysStoresShowTheirBalances_AStoresHistoryIsListed_ChargingChecksItsInput()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        AppSettings.Defaults.RetryCount = 0
        AppGlobals.GlobalState.g특수활용 = False
        Dim store As String = "INSERT INTO 상점정보 (대리점ID, 관리ID, 상점명, 상점구분, b_사용중, 평일만, 충전잔액, 가불잔액, 생성일자) values (@p0, @p1, @p2, '상점', 1, 0, @p3, 0, @p4)"
        Exec(store, agency, "S1", "Alpha Pizza", 5000, Date.Today.AddDays(-2))
        Exec(store, agency, "S2", "Beta Chicken", 7000, Date.Today.AddDays(-1))
        Dim charge As String = "insert into 상점충전내역 (nSerial, sys_regDate, 대리점ID, 관리ID, 입출구분, 충전금액, 잔액, 입출메모, 직전잔액) values (@p0, @p1, @p2, 'S1', '입금', @p3, @p4, @p5, @p6)"
        Exec(charge, 1, Date.Today.AddHours(10), agency, 3000, 5000, "today", 2000)
        Exec(charge, 2, Date.Today.AddDays(-5), agency, 2000, 2000, "earlier", 0)
        Try
            Using form As New ZENNENO.Frm_상점충전하기
                Answering(DialogResult.OK, Sub() form.Show())
                Dim members As List(Of String()) = GridText(form.MemberGrid)
                Assert.Equal({"S1", "S2"}, members.Select(Function(r) r(0)).ToArray())
                Assert.Equal("5000", members(0)(1))   ' a store with charges shows its balance
                Assert.Equal("", members(1)(1))       ' one without shows none

                ' Charging needs an amount and a chosen store.
                form.AmountInput.Text = "1000"
                Assert.Equal(1, Answering(DialogResult.OK, Sub() form.ChargeButton.PerformClick()))
                Assert.StartsWith("상점(매장, 노점 등)을 선택하세요", Shown(0))

                Dim today As String = Date.Today.ToString("yyyy-MM-dd")
                form.StartDateBox.Text = today
                form.EndDateBox.Text = today
                Answering(DialogResult.OK, Sub() MouseUpOnCell(form.MemberGrid, 0, 0))
                Assert.Equal("S1", form.StoreNameLabel.Text)
                Assert.Equal("5,000", form.StoreBalanceLabel.Text)
                Dim history As List(Of String()) = GridText(form.ChargeHistoryGrid)
                Assert.Equal(1, history.Count)                 ' the day's charge only
                Assert.Equal("today", CStr(form.ChargeHistoryGrid.Rows(0).Cells("입출메모").Value))

                form.AmountInput.Text = ""
                Assert.Equal(1, Answering(DialogResult.OK, Sub() form.ChargeButton.PerformClick()))
                Assert.StartsWith("충전금액을 입력하세요", Shown(0))
            End Using
        Finally
            Exec("delete from 상점정보 where 대리점ID = @p0", agency)
            Exec("delete from 상점충전내역 where 대리점ID = @p0", agency)
        End Try
    End Sub

    ' A store with no charges in the chosen days still gets its own advance history, not the one of
    ' the store chosen before it.
    <Fact>
    Public Sub AStoreWithNoChargesInThePeriodShowsItsOwnAdvanceHistory()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        AppSettings.Defaults.RetryCount = 0
        AppGlobals.GlobalState.g특수활용 = False
        Dim store As String = "INSERT INTO 상점정보 (대리점ID, 관리ID, 상점명, 상점구분, b_사용중, 평일만, 충전잔액, 가불잔액, 생성일자) values (@p0, @p1, @p2, '상점', 1, 0, 0, 0, @p3)"
        Exec(store, agency, "S1", "Alpha Pizza", Date.Today.AddDays(-2))
        Exec(store, agency, "S2", "Beta Chicken", Date.Today.AddDays(-1))
        Exec("insert into 상점충전내역 (nSerial, sys_regDate, 대리점ID, 관리ID, 입출구분, 충전금액, 잔액, 입출메모, 직전잔액) values (1, @p0, @p1, 'S1', '입금', 3000, 3000, 'today', 0)", Date.Today.AddHours(10), agency)
        Exec("insert into 상점가불내역 (nSerial, sys_regDate, 대리점ID, 관리ID, 입출구분, 충전금액, 잔액, 입출메모, 직전잔액) values (1, @p0, @p1, 'S1', '입금', 2000, 2000, 'advance', 0)", Date.Today.AddHours(9), agency)
        Try
            Using form As New ZENNENO.Frm_상점충전하기
                Answering(DialogResult.OK, Sub() form.Show())
                Dim today As String = Date.Today.ToString("yyyy-MM-dd")
                form.StartDateBox.Text = today
                form.EndDateBox.Text = today
                Answering(DialogResult.OK, Sub() MouseUpOnCell(form.MemberGrid, 0, 0))
                Assert.Equal(1, GridText(form.AdvanceHistoryGrid).Count)
                Answering(DialogResult.OK, Sub() MouseUpOnCell(form.MemberGrid, 1, 0))
                Assert.Equal("S2", form.StoreNameLabel.Text)
                Assert.Empty(GridText(form.ChargeHistoryGrid))
                Assert.Empty(GridText(form.AdvanceHistoryGrid))
            End Using
        Finally
            Exec("delete from 상점정보 where 대리점ID = @p0", agency)
            Exec("delete from 상점충전내역 where 대리점ID = @p0", agency)
            Exec("delete from 상점가불내역 where 대리점ID = @p0", agency)
        End Try
    End Sub

End Class

' The main screen's statistics menu (frm_0_0대리점관리자용.ManagementMenuNavigation.vb) opens these with ShowDialog(). Each opens
' on today for the agency, hides the agency picker from an ordinary agency, and refuses a period of
' more than a year with a message. Their readings run through placeholder or hidden SQL, so what they
' read is not checked here.
<Collection("Screens")>
Public Class StatisticsPeriodTests

    Private Shared Sub OpensOnTodayAndRefusesAYearAndMore(form As Form, startBox As Control, endBox As Control, agencyPicker As Control, view As Button, refusal As String)
        AfterLogin()
        AppGlobals.GlobalState.DatabaseName = Unique("AG")
        App.DataAccess.ReportBuilder.FailedCount = 0
        AppSettings.Defaults.RetryCount = 0
        Using form
            Answering(DialogResult.OK, Sub() form.Show())
            Dim today As String = Date.Today.ToString("yyyy-MM-dd")
            Assert.Equal({today, today}, {startBox.Text, endBox.Text})
            Assert.False(agencyPicker.Visible)

            Answering(DialogResult.OK, Sub() view.PerformClick())
            Assert.DoesNotContain(Shown, Function(t) t.StartsWith(refusal))

            startBox.Text = Date.Today.AddDays(-400).ToString("yyyy-MM-dd")
            Answering(DialogResult.OK, Sub() view.PerformClick())
            Assert.Contains(Shown, Function(t) t.StartsWith(refusal))
        End Using
    End Sub

    <Fact>
    Public Sub AgencyHistory()
        Dim form As New ZENNENO.Frm_01_통계_대리점_입출상세내역
        OpensOnTodayAndRefusesAYearAndMore(form, form.msk충전시작, form.msk충전종료, form.P_지사관리자_대리점선택, form.btn충전내역보기, "조회 시작일과 조회 종료일은 1년이상")
    End Sub

    <Fact>
    Public Sub DriverHistory()
        Dim form As New ZENNENO.Frm_00_통계_기사_입출상세내역
        OpensOnTodayAndRefusesAYearAndMore(form, form.ChargeStartBox, form.ChargeEndBox, form.BranchPanel, form.ChargeHistoryButton, "시간범위는 1년까지만")
    End Sub

    ' A date that is no date (the 30th of February) is refused with a message on both history screens.
    <Fact>
    Public Sub HistoriesRefuseADateThatIsNoDate()
        AfterLogin()
        AppGlobals.GlobalState.DatabaseName = Unique("AG")
        App.DataAccess.ReportBuilder.FailedCount = 0
        AppSettings.Defaults.RetryCount = 0
        Dim agency As New ZENNENO.Frm_01_통계_대리점_입출상세내역
        Dim driver As New ZENNENO.Frm_00_통계_기사_입출상세내역
        For Each screen As Tuple(Of Form, Control, Button) In {Tuple.Create(Of Form, Control, Button)(agency, agency.msk충전종료, agency.btn충전내역보기), Tuple.Create(Of Form, Control, Button)(driver, driver.ChargeEndBox, driver.ChargeHistoryButton)}
            Using screen.Item1
                Answering(DialogResult.OK, Sub() screen.Item1.Show())
                screen.Item2.Text = Date.Today.Year & "-02-30"
                Answering(DialogResult.OK, Sub() screen.Item3.PerformClick())
                Assert.Contains("조회 날짜를 확인하세요.", Shown)
            End Using
        Next
    End Sub

    ' After a load, what is typed in the two search boxes narrows the loaded drivers when typing
    ' pauses: the first box by the branch name, the second by the sub-agency name. A reference item
    ' ticked in the picker shows the driver it belongs to, until the reset shows every driver again.
    <Fact>
    Public Sub DriverHistoryTypedSearchNarrowsTheLoadedDrivers()
        AfterLogin()
        Dim branch As String = Unique("BR")
        AppGlobals.GlobalState.DatabaseName = branch
        App.DataAccess.ReportBuilder.FailedCount = 0
        AppSettings.Defaults.RetryCount = 1
        Exec("insert into TB_기사정보 (기사번호, 등급, 작업변경일, 지사하위대리점명, 매장_지사소속_대리점명) values ('1001', 1, @p1, 'Sub One', @p0), ('1002', 1, @p1, 'Sub Two', @p0)", branch, Date.Today.AddHours(12))
        Exec("insert into TB_기사적요선택 (기사번호, 적요, 작업변경일, 매장_지사소속_대리점명) values ('1002', 'Late', @p1, @p0)", branch, Date.Today.AddHours(12))
        ' The screen writes its dates in the machine's culture and compares them with the server's
        ' yyyy-mm-dd text, as on the Korean machines it runs on.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ko-KR")
        Try
            Using form As New ZENNENO.Frm_00_통계_기사_입출상세내역
                Answering(DialogResult.OK, Sub() form.Show())
                form.ChargeEndBox.Text = Date.Today.AddDays(1).ToString("yyyy-MM-dd")
                Answering(DialogResult.OK, Sub() form.ChargeHistoryButton.PerformClick())
                ' The grid shows what its BindingSource passes (this Mono grid makes no columns
                ' for a source swapped under it, so the source is read).
                Dim shown As BindingSource = CType(form.ChargeHistoryGrid.DataSource, BindingSource)
                Dim pause As MethodInfo = form.GetType().GetMethod("tmrFilter_Tick", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(Object), GetType(EventArgs)}, Nothing)
                Assert.Equal(2, shown.Count)
                form.ReferenceSearchBox.Text = "Two"
                pause.Invoke(form, New Object() {form.SearchDelayTimer, EventArgs.Empty})
                Assert.Equal({"1002"}, shown.Cast(Of DataRowView)().Select(Function(row) CStr(row("기사번호"))).ToArray())
                form.ReferenceSearchBox.Text = ""
                form.DriverSearchBox.Text = branch.Substring(2)
                pause.Invoke(form, New Object() {form.SearchDelayTimer, EventArgs.Empty})
                Assert.Equal(2, shown.Count)

                form.DriverSearchBox.Text = ""
                ' Binding the source again makes the columns that the picker's confirm formats.
                form.ChargeHistoryGrid.DataSource = Nothing
                form.ChargeHistoryGrid.DataSource = shown
                form.ReferenceToggleButton.PerformClick()
                form.ReferenceSelectGrid.Rows(0).Cells(0).Value = True
                form.ReferenceSelectConfirmButton.PerformClick()
                Assert.Equal({"1002"}, shown.Cast(Of DataRowView)().Select(Function(row) CStr(row("기사번호"))).ToArray())
                form.SearchResetButton.PerformClick()
                Assert.Equal(2, shown.Count)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
            AppSettings.Defaults.RetryCount = 0
            Exec("delete from TB_기사정보 where 매장_지사소속_대리점명 = @p0", branch)
            Exec("delete from TB_기사적요선택 where 매장_지사소속_대리점명 = @p0", branch)
        End Try
    End Sub

    <Fact>
    Public Sub StoreTaxTotals()
        Dim form As New ZENNENO.Frm_03_통계_상점기간별부가세합계내역
        OpensOnTodayAndRefusesAYearAndMore(form, form.StartDateBox, form.EndDateBox, form.AgencySelectPanel, form.ViewHistoryButton, "거래일자는 1년 까지만")
    End Sub

    <Fact>
    Public Sub AgencyPeriodTotals()
        Dim form As New ZENNENO.Frm_04_통계_대리점기간별내역
        OpensOnTodayAndRefusesAYearAndMore(form, form.msk충전시작, form.msk충전종료, form.P_지사관리자_대리점선택, form.btn충전내역보기, "조회 기간은 1년 초과")
    End Sub

    ' The agency's slips read for the period are shown as read (slip number and shop name kept), and
    ' a card search that finds nothing can be cleared again.
    <Fact>
    Public Sub AgencyPeriodTotalsShowTheSlipsAsReadAndAnEmptySearchCanBeCleared()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        App.DataAccess.ReportBuilder.FailedCount = 0
        AppSettings.Defaults.RetryCount = 1
        Exec("insert into TB_jsanginfo (jun_Num, rDate, cardnum, chungjun, sangho, daename, 충전구분) values ('1001', '10/10/2026 10:00', 'C1', 5000, 'Shop One', @p0, 0)", agency)
        Try
            Using form As New ZENNENO.Frm_04_통계_대리점기간별내역
                Answering(DialogResult.OK, Sub() form.Show())
                form.msk충전시작.Text = "2026-01-01"
                form.msk충전종료.Text = "2026-12-31"
                Answering(DialogResult.OK, Sub() form.btn충전내역보기.PerformClick())
                Dim row As DataGridViewRow = form.dbg_대리점내역.Rows(0)
                Assert.Equal({"1001", "Shop One"}, {CStr(row.Cells("전표번호").Value), CStr(row.Cells("가맹점명").Value)})
                For Each search As String In {"ZZ", ""}
                    form.txt_상점_상점검색.Text = search
                    form.상점충전_검색내역_옮기기()
                Next
                Assert.Equal(1, form.dbg_대리점내역_bk.RowCount)
            End Using
        Finally
            Exec("delete from TB_jsanginfo where daename = @p0", agency)
            AppSettings.Defaults.RetryCount = 0
        End Try
    End Sub

    ' The withholding statistics check no period; opening sets today and hides the agency picker.
    <Fact>
    Public Sub WithholdingTotalsOpenOnToday()
        AfterLogin()
        App.DataAccess.ReportBuilder.FailedCount = 0
        Using form As New ZENNENO.Frm_05_통계_원천고용산재내역
            Answering(DialogResult.OK, Sub() form.Show())
            Dim today As String = Date.Today.ToString("yyyy-MM-dd")
            Assert.Equal({today, today}, {form.msk시작일자.Text, form.msk종료일자.Text})
            Assert.False(form.P_지사관리자_대리점선택.Visible)
        End Using
    End Sub

End Class

' Store management opens the KIS card registration (frm_0_0_상점관리A.KisRegistration.vb: frm_카드접수_KIS.ShowDialog())
' with the branch's name, address and number in GlobalState. The gateway is a billing service.
<Collection("Screens")>
Public Class KisRegistrationTests

    <Fact>
    Public Sub TheBranchNumberIsSplitAndAShortBusinessNumberRegistersNothing()
        AfterLogin()
        AppGlobals.GlobalState.m장비설치지사_사업자명_S = "Store One"
        AppGlobals.GlobalState.m장비설치지사_사업자주소_V = "Seoul-ro 1"
        AppGlobals.GlobalState.the_branch_number = "031-123-4567"
        AppGlobals.GlobalState.the_branch_phone_number = ""
        AppGlobals.GlobalState.gG_접수_사업자번호결과 = ""
        Using form As New ZENNENO.frm_카드접수_KIS
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Equal("Store One", form.lab상점ID_V.Text)
            Assert.Equal("Seoul-ro 1", form.txt사업장주소_V.Text)
            Assert.Equal({"031", "123", "4567"}, {form.msk전화번호1_V.Text, form.msk전화번호2_V.Text, form.msk전화번호3_V.Text})

            form.msk사업자번호1_V.Text = "123" : form.msk사업자번호2_V.Text = "4" : form.msk사업자번호3_V.Text = "67890"
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.btn신청하기_V.PerformClick()))
            Assert.Equal("", AppGlobals.GlobalState.gG_접수_사업자번호결과)
            Assert.True(form.Visible)
        End Using
    End Sub

End Class

' Driver management readies the virtual-account allocation (frm_0_0대리점관리자용.DriverAuthFieldBinding.vb: My.Forms.
' Frm_상점_기사_가상계좌할당하기2021); its bank list comes from the KICC bank allocation form.
<Collection("Screens")>
Public Class VirtualAccountAllocationTests

    ' The cancel button shows only after the account number is double-clicked and the question is
    ' answered Yes; answering the cancel's own question No changes nothing.
    <Fact>
    Public Sub CancellingAnAccountAsksTwice()
        AppSettings.Defaults.ServerPort = 0
        Using form As New ZENNENO.Frm_상점_기사_가상계좌할당하기2021
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.False(form.CancelAccountButton.Visible)
            Dim doubleClick As MethodInfo = GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic)
            Answering(DialogResult.No, Sub() doubleClick.Invoke(form.AccountNumberLabel, New Object() {EventArgs.Empty}))
            Assert.False(form.CancelAccountButton.Visible)
            Answering(DialogResult.Yes, Sub() doubleClick.Invoke(form.AccountNumberLabel, New Object() {EventArgs.Empty}))
            Assert.True(form.CancelAccountButton.Visible)
            Assert.Equal(1, Answering(DialogResult.No, Sub() form.CancelAccountButton.PerformClick()))
            Assert.False(form.CancelAccountButton.Visible)
            Assert.Equal(0, AppSettings.Defaults.ServerPort)
        End Using
    End Sub

    ' Clicking the bank list reads the KICC accounts left per bank: the known banks with accounts
    ' are offered.
    <Fact(Skip:="App/DataAccess/ReportBuilder.RevenueEntries.vb:208: ConfigureSecondaryServer, which the count query runs first (FRM_가상계좌_은행별할당KICC_XX.vb:35), points Server11 (DatabaseGateway) at the server its hidden strings name and nothing points it back at the settings, so the query fails with '은행별 할당건수 읽어오는 중 오류'")>
    Public Sub TheBankListOffersTheKnownBanksWithAccountsLeft()
        AfterLogin()
        Dim account As String = Unique("VA")
        Exec("insert into V_가상계좌번호_기사할당하기_KICC (은행명, 계좌번호) values ('NH', @p0)", account & "1")
        Exec("insert into V_가상계좌번호_기사할당하기_KICC (은행명, 계좌번호) values ('NH', @p0)", account & "2")
        Exec("insert into V_가상계좌번호_기사할당하기_KICC (은행명, 계좌번호) values ('ZZ', @p0)", account & "3")
        Try
            Using form As New ZENNENO.Frm_상점_기사_가상계좌할당하기2021
                Answering(DialogResult.OK, Sub() form.Show())
                Answering(DialogResult.OK, Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.BankComboBox, New Object() {EventArgs.Empty}))
                Dim banks As String() = form.BankComboBox.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
                Assert.Contains("NH", banks)
                Assert.DoesNotContain("ZZ", banks)
            End Using
        Finally
            Exec("delete from V_가상계좌번호_기사할당하기_KICC where 계좌번호 like @p0", account & "%")
        End Try
    End Sub

End Class

' The main screen opens the combined account history (frm_0_0대리점관리자용.ManagementMenuNavigation.vb:88). Its first Load
' handler sets up the month's daily view from the month list, which only the second one fills: on
' opening the set up stops at the empty month ("-01" is no date) and the screen goes on. With the
' month in the list, the set up lists it from its first day, in the bottom row.
<Collection("Screens")>
Public Class VirtualAccountHistory2018Tests

    <Fact>
    Public Sub OpeningStopsAtTheEmptyMonth_WithTheMonthTheDailyViewStartsOnItsFirstDay()
        AfterLogin()
        Dim left As Exception = Nothing
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(sender, e) left = e.Exception
        Dim form As ZENNENO.frm_통합가상계좌_입출내역보기2018 = DefaultInstance(Of ZENNENO.frm_통합가상계좌_입출내역보기2018)()
        AddHandler Application.ThreadException, handler
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Contains("""-01""", left.Message)
            Dim month As String = Date.Today.ToString("yyyy-MM")
            form.MonthCombo.Items.Add(month)
            form.MonthCombo.Text = month
            form.가상계좌_통계_일별통계_한달일자_기본세팅하기()
            Assert.Equal({month & "-01", "0", "0", "0"}, GridText(form.DailyStatsGrid).Last().Take(4).ToArray())
        Finally
            RemoveHandler Application.ThreadException, handler
            form.Dispose()
        End Try
    End Sub

    ' The daily view of a month has a row for each of its days, the last day on top.
    <Fact>
    Public Sub TheDailyViewHasARowForEachDayOfTheMonth()
        Using form As New ZENNENO.frm_통합가상계좌_입출내역보기2018
            form.MonthCombo.Items.Add("2024-02")
            form.MonthCombo.Text = "2024-02"
            form.가상계좌_통계_일별통계_한달일자_기본세팅하기()
            Assert.Equal(29, form.DailyStatsGrid.RowCount)
            Assert.Equal("2024-02-29", form.DailyStatsGrid.Rows(0).Cells(0).Value)
        End Using
    End Sub

    ' The fee total over the chosen days sums every account's fees (received code 01 adds, received
    ' code 04 takes off). The card log is not in the schema, so the case makes it.
    <Fact>
    Public Sub TheFeeTotalSumsTheFeesOfEveryAccount()
        AfterLogin()
        Dim databaseName As String = AppGlobals.GlobalState.DatabaseName
        AppGlobals.GlobalState.DatabaseName = "test"
        Exec("create table tbl_CARD_TRANS_LOG (가상계좌번호 nvarchar(50) NULL, 차량번호 nvarchar(50) NULL, 거래코드 nvarchar(10) NULL, 수령여부 nvarchar(10) NULL, 정산여부 nvarchar(10) NULL, 수수료 int NULL, 거래일시 datetime NULL)")
        Try
            Exec("insert into tbl_CARD_TRANS_LOG values ('1001', 'C1', '01', '1', '0', 300, getdate())")
            Exec("insert into tbl_CARD_TRANS_LOG values ('1001', 'C1', '04', '1', '0', 100, getdate())")
            Exec("insert into tbl_CARD_TRANS_LOG values ('2002', 'C2', '01', '1', '0', 200, getdate())")
            Using form As New ZENNENO.frm_통합가상계좌_입출내역보기2018
                form.StartDateMaskBox.Text = Date.Today.ToString("yyyy-MM-dd")
                form.EndDateMaskBox.Text = Date.Today.ToString("yyyy-MM-dd")
                Dim total As Long = -1
                form.가상계좌_수수료합계(total)
                Assert.Equal(400L, total)
            End Using
        Finally
            Exec("drop table tbl_CARD_TRANS_LOG")
            AppGlobals.GlobalState.DatabaseName = databaseName
        End Try
    End Sub

    ' The daily fee totals list the chosen days only, and none for a day without transfers. The
    ' transfer table is not in the schema, so the case makes it.
    <Fact>
    Public Sub TheDailyFeeTotalsListTheChosenDaysOnly()
        AfterLogin()
        Dim databaseName As String = AppGlobals.GlobalState.DatabaseName
        AppGlobals.GlobalState.DatabaseName = "test"
        Exec("create table Talmetra_ADT_TBL (Agent_DateSendADT nvarchar(30) NULL, DateSend_ADT nvarchar(30) NULL, DepositFee int NULL, DepositCMS int NULL, SC_MoneyType nvarchar(50) NULL, Agent_Payerid nvarchar(50) NULL, PayeeName nvarchar(50) NULL)")
        Try
            Dim today As String = Date.Today.ToString("yyyy-MM-dd")
            Dim earlier As String = Date.Today.AddDays(-40).ToString("yyyy-MM-dd")
            Exec("insert into Talmetra_ADT_TBL values (@p0, @p0, 500, 300, '중요', '', '')", today & " 10:00:00")
            Exec("insert into Talmetra_ADT_TBL values (@p0, @p0, 500, 200, '중요', '', '')", earlier & " 10:00:00")
            Using form As New ZENNENO.frm_통합가상계좌_입출내역보기2018
                form.StartDateMaskBox.Text = today
                form.EndDateMaskBox.Text = today
                form.항목별_가상계좌입출내역보기20190507_분류()
                Assert.Equal({today, "500", "300"}, GridText(form.RowGrid).Single())
                ' A day without transfers lists nothing.
                form.StartDateMaskBox.Text = Date.Today.AddDays(-1).ToString("yyyy-MM-dd")
                form.EndDateMaskBox.Text = Date.Today.AddDays(-1).ToString("yyyy-MM-dd")
                form.항목별_가상계좌입출내역보기20190507_분류()
                Assert.Empty(GridText(form.RowGrid))
            End Using
        Finally
            Exec("drop table Talmetra_ADT_TBL")
            AppGlobals.GlobalState.DatabaseName = databaseName
        End Try
    End Sub

End Class

' Form1 is a trial window for the tray notices: each click pops one up.
<Collection("Screens")>
Public Class TrayTrialTests

    <Fact>
    Public Sub EachClickPopsUpATrayNotice()
        Using form As New ZENNENO.Form1
            Try
                form.Show()
                form.Button1.PerformClick()
                Pump(200)
                Dim popup As Form = ZENNENO.TrayBoxForm.openForms.First(Function(f) TypeOf f Is ZENNENO.TrayBoxForm)
                Assert.Equal("test2", CStr(popup.Tag))
                Assert.Equal("전용ID1", popup.Controls.Find("lblMsg", True)(0).Text)
            Finally
                ZENNENO.TrayBoxForm.CloseAll()
            End Try
        End Using
    End Sub

End Class

' The main screen draws a driver's position on the default instance (frm_0_0대리점관리자용.Accessors.vb:
' frm_7_기사위치확인.기사위치그리기_202506). The map stays blank under Mono; the form keeps the map's
' centre and zoom from one opening to the next in for0_Standard.dat beside the program.
<Collection("Screens")>
Public Class DriverLocationTests

    <Fact>
    Public Sub TheMapPositionIsKeptFromOneOpeningToTheNext()
        AfterLogin()
        Dim file As String = IO.Path.Combine(ProgramFolder(), "for0_Standard.dat")
        Dim form As ZENNENO.frm_7_기사위치확인 = DefaultInstance(Of ZENNENO.frm_7_기사위치확인)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Same(form, AppGlobals.GlobalState.DriverLocationForm)
            Assert.True(AppGlobals.GlobalState.IsDriverLocationFormOpen)
            form.psCenterLatSave = "37.5"
            form.psCenterLngSave = "127.0"
            form.psZoomSave = "9"
            form.Close()
            Assert.False(AppGlobals.GlobalState.IsDriverLocationFormOpen)
            Assert.True(IO.File.Exists(file))

            form = DefaultInstance(Of ZENNENO.frm_7_기사위치확인)()
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Equal({"37.5", "127.0", "9"}, {form.psCenterLatSave, form.psCenterLngSave, form.psZoomSave})
        Finally
            form.Dispose()
            IO.File.Delete(file)
        End Try
    End Sub

    ' A position file cut short on an earlier run: the reading stops part-way, and the next save
    ' on closing still writes the file.
    <Fact>
    Public Sub ACutShortMapPositionFileIsWrittenAgainOnClosing()
        AfterLogin()
        Dim file As String = IO.Path.Combine(ProgramFolder(), "for0_Standard.dat")
        IO.File.WriteAllText(file, """37.5""," & vbCrLf)
        Dim form As ZENNENO.frm_7_기사위치확인 = DefaultInstance(Of ZENNENO.frm_7_기사위치확인)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            form.psCenterLatSave = "36.1"
            form.psCenterLngSave = "128.2"
            form.psZoomSave = "7"
            form.Close()
            Assert.Equal("""36.1"",""128.2"",""7""", IO.File.ReadAllText(file).Replace(vbCrLf, "").Replace(vbLf, "").TrimEnd(","c))
        Finally
            form.Dispose()
            IO.File.Delete(file)
        End Try
    End Sub

End Class
