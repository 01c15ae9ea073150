' The two settings screens the main screen shows inside its own panels: the store's no-delivery
' areas (frm_0_0_______.48.vb OnToggleOverlayClick: frm_배달불가동설정.배달불가동_설정_시작(), its
' PictureBox3 panel into the detail panel) and the delay settings (frm_0_0_______.11.vb 지연시간_설정:
' frm_지연시간설정.pan_시간설정 into SecondPanel, then 시간설정_start()). A plain form stands for the main
' screen's panel. Needs stubs/start-services running (the SQL Server replacement on 127.0.0.1:1433)
' and a display (xvfb-run). The shared pieces are in BranchAndFareSettingsTests.vb and AccountsStatsTests.vb.
Imports System.Windows.Forms

<Collection("Screens")>
Public Class NoDeliveryAndDelaySettingsTests
    Inherits BranchFareScreenTests

    ' The store's deliverable dongs are listed with check boxes; select-all ticks them all and names
    ' them in the note, and clearing the dong search brings back the whole list.
    <Fact>
    Public Sub SelectAllTicksEveryListedDong_ClearingTheDongSearchListsThemAllAgain()
        AfterLogin()
        Dim store As String = Unique("ST")
        AppGlobals.GlobalState.DatabaseName = store
        ' The store table the dong list reads (배달가능동_읽어오기), made here while schema.sql does not
        ' hold it; an existing table is kept.
        Try
            Exec("CREATE TABLE t_상점 (상점코드 nvarchar(50) NULL, 배달가능동 nvarchar(50) NULL)")
        Catch ex As Exception
        End Try
        For Each dong As String In {"가동", "나동", "다동"}
            Exec("insert into t_상점 (상점코드, 배달가능동) values (@p0, @p1)", store, dong)
        Next
        Dim form As ZENNENO.frm_0_설정_상점_배달불가설정_거리요금제설정2020 = ZENNENO.FormAliases.frm_배달불가동설정
        Dim host As New Form   ' stands for the main screen's detail panel
        Try
            form.PictureBox3.Parent = host
            host.Show()
            ' 배달불가동_설정_시작 loads the lists, then sizes the main screen's panel, which a test
            ' cannot create; its loads are run here.
            CountMessages(Sub()
                              form.배달가능동_읽어오기()
                              form.대리점_상점읽기()
                          End Sub)
            Assert.Equal(3, form.StoreGrid.RowCount)

            form.NextButton.PerformClick()   ' the first click clears every tick
            form.NextButton.PerformClick()
            Assert.All(form.StoreGrid.Rows.Cast(Of DataGridViewRow)(), Sub(row) Assert.Equal(True, row.Cells(0).Value))
            Assert.Equal("가동, 나동, 다동", form.NoteBox.Text)

            form.SearchBox.Text = "나"
            GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.SearchBox, New Object() {New KeyEventArgs(Keys.D)})
            Assert.Equal(1, form.StoreGrid.RowCount)
            form.CloseButton.PerformClick()
            Assert.Equal("", form.SearchBox.Text)
            Assert.Equal({"가동", "나동", "다동"}, form.StoreGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells(1).Value)).ToArray())
        Finally
            host.Dispose()
            form.Dispose()
            Exec("delete from t_상점 where 상점코드 = @p0", store)
        End Try
    End Sub

    ' START takes the agency's saved delay again, dropping a change that was not applied.
    <Fact>
    Public Sub StartShowsTheSavedDelayAgain()
        AfterLogin()
        AppGlobals.GlobalState.DelayLevel = 40
        Dim form As ZENNENO.Frm_0_설정_지연시간설정 = ZENNENO.FormAliases.frm_지연시간설정
        Dim host As New Form   ' stands for the main screen's SecondPanel
        Try
            form.pan_시간설정.Parent = host
            host.Show()
            CountMessages(Sub() form.시간설정_start())
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.DelayOption05, New Object() {EventArgs.Empty})   ' +10
            Assert.Equal("50분", form.DelayValueLabel.Text)

            CountMessages(Sub() form.HelpButton.PerformClick())
            Assert.Equal("40분", form.DelayValueLabel.Text)
            Assert.Equal(40, AppGlobals.GlobalState.DelayLevel)
        Finally
            host.Dispose()
            form.Dispose()
        End Try
    End Sub

End Class
