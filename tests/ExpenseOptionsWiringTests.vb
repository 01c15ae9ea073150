' Tests of the extra-expense option screen's buttons as its view places them (see the wiring in
' Frm_0_0_1_추가지출_옵션설정.Accessors.vb). Needs stubs/start-services running (the screen's reads
' go to the SQL Server replacement on 127.0.0.1:1433) and Xvfb.
Public Class ExpenseOptionsWiringTests
    Inherits BranchFareScreenTests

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
            CountMessages(Sub() form.HelpButton.PerformClick())
            Assert.Equal(New String() {"가게하나", "가게둘"},
                         form.DetailGrid.Rows.Cast(Of System.Windows.Forms.DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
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
