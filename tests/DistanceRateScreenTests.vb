' The store distance-rate screen (frm_5_상점_거리요금제설정2020), as the main screen's distance-fare
' button opens it (frm_0_0대리점관리자용.Wiring.vb: My.Forms.frm_5_상점_거리요금제설정2020.ShowDialog()),
' after a good login. Needs stubs/start-services running (the SQL Server replacement on
' 127.0.0.1:1433) and a display (xvfb-run). The shared pieces (ScreenKit) are in AccountsStatsTests.vb.
Imports System.Windows.Forms

<Collection("Screens")>
Public Class DistanceRateScreenTests

    ' Mono's WebBrowser has no engine here, so a navigation never completes and the screen's
    ' NavigateAndWait waits out its 5 seconds each time; this reports the navigation it waits on
    ' complete, as a browser with an engine would, while the step runs. (The one its constructor's
    ' first resize starts still waits.)
    Private Shared Sub CompletingNavigations(form As ZENNENO.frm_5_상점_거리요금제설정2020, stepToRun As Action)
        Dim waitedOn = GetType(ZENNENO.frm_5_상점_거리요금제설정2020).GetField("_mapBrowser", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim readyState = GetType(WebBrowser).GetField("readyState", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim onCompleted = GetType(WebBrowser).GetMethod("OnDocumentCompleted", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick,
                Sub()
                    Dim browser = CType(waitedOn.GetValue(form), WebBrowser)
                    If browser Is Nothing Then Return
                    readyState.SetValue(browser, WebBrowserReadyState.Complete)
                    onCompleted.Invoke(browser, New Object() {New WebBrowserDocumentCompletedEventArgs(New Uri("about:blank"))})
                End Sub
            timer.Start()
            stepToRun()
        End Using
    End Sub

    ' The screen lists the agency's stores with a distance-fare contract (no other agency's), a
    ' typed code narrows the list, and [전체보기] empties the search and gives the whole list back.
    <Fact>
    Public Sub TheScreenListsTheAgencysContractsAndShowAllRestoresTheListAfterASearch()
        AfterLogin()
        Dim agency As String = Unique("대리점")
        Dim worker As String = Unique("w")
        Dim other As String = Unique("대리점")
        Exec("INSERT INTO SY_User (re_id, re_name, user_code) VALUES (@p0, '담당', @p1)", worker, agency)
        For Each contract As String() In {New String() {agency & "가", "첫상점", agency}, New String() {agency & "나", "둘상점", agency}, New String() {other & "다", "남상점", other}}
            Exec("INSERT INTO SU_ChargeEgo (contract_code, contract_name, user_code, contract_from, contract_to, worker_id) VALUES (@p0, @p1, @p2, '2020-01-01', '2030-12-31', @p3)", contract(0), contract(1), contract(2), worker)
        Next
        AppGlobals.GlobalState.DatabaseName = agency
        AppGlobals.GlobalState.gb_지점_보임 = False
        ' The map centre as an earlier opening leaves it (its look-up runs through hidden strings).
        AppGlobals.GlobalState.Points_중심위도 = "37.5"
        AppGlobals.GlobalState.Points_중심경도 = "127.0"

        Dim form As ZENNENO.frm_5_상점_거리요금제설정2020 = DefaultInstance(Of ZENNENO.frm_5_상점_거리요금제설정2020)()
        Dim handlerErrors As New HandlerExceptionLog()
        Try
            ' The map scripts that the Load and Shown handlers run after the list is read find no
            ' page under Mono and raise; the program's thread-exception handler goes on.
            CompletingNavigations(form, Sub() Answering(DialogResult.OK, Sub() Record.Exception(Sub() form.Show())))
            Dim codes = Function() form.RateGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
            Assert.Equal({agency & "가", agency & "나"}, codes())
            Assert.Equal("첫상점", CStr(form.RateGrid.Rows(0).Cells(1).Value))

            ' Typing in the search box narrows the list to the codes holding the text. (Both steps end
            ' in 선택된갯수만큼_상점명복사하기, which reads status columns the view's store grid does not
            ' hold and raises after the list is written; the program's handler goes on.)
            form.SearchBox.Text = agency & "나"
            Record.Exception(Sub() GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.SearchBox, New Object() {New KeyEventArgs(Keys.D)}))
            Assert.Equal({agency & "나"}, codes())

            ' [전체보기] (hidden in the view, so its click is raised as the button raises it).
            Record.Exception(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.btnInsert_Empty, New Object() {EventArgs.Empty}))
            Assert.Equal("", form.SearchBox.Text)
            Assert.Equal({agency & "가", agency & "나"}, codes())
        Finally
            handlerErrors.Dispose()
            form.Close()
            form.Dispose()
        End Try
    End Sub

End Class
